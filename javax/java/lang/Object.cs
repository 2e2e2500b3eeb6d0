/*
 * Exposes the methods every Java object has to .NET code. The static constructor registers
 * java/lang/Object and binds its constructor, getClass, notify, notifyAll and the three wait
 * overloads by JNI signature. Each public method forwards to its binding on the wrapped handle. An
 * instance either wraps an existing handle or creates a new Java object through the parameterless
 * constructor.
 */
namespace java.lang
{
    using global::System;
    using global::System.ComponentModel;
    
    using global::Codemesh.JuggerNET;
    
    
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612")]
    public class Object : JuggerNETProxyObject
    {
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;

        private static global::Codemesh.JuggerNET.JavaMethod ObjectFld_0;

        private static global::Codemesh.JuggerNET.JavaMethod getClassFld_1;

        private static global::Codemesh.JuggerNET.JavaMethod notifyFld_2;

        private static global::Codemesh.JuggerNET.JavaMethod notifyAllFld_3;

        private static global::Codemesh.JuggerNET.JavaMethod waitFld_4;

        private static global::Codemesh.JuggerNET.JavaMethod waitFld_5;

        private static global::Codemesh.JuggerNET.JavaMethod waitFld_6;
        
        
        static Object()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/Object", typeof(Object));
            ObjectFld_0 = new JavaMethod(_cmj_theClass, typeof(Object), "<init>", "()V");
            getClassFld_1 = new JavaMethod(_cmj_theClass, typeof(Class), "getClass", "()Ljava/lang/Class;");
            notifyFld_2 = new JavaMethod(_cmj_theClass, typeof(void), "notify", "()V");
            notifyAllFld_3 = new JavaMethod(_cmj_theClass, typeof(void), "notifyAll", "()V");
            // The three wait bindings share a name and differ only in signature: "(J)V" takes a
            // long, "(JI)V" a long and an int, and "()V" takes nothing.
            waitFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "wait", "(J)V");
            waitFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "wait", "(JI)V");
            waitFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "wait", "()V");
        }
        
        public Object(global::Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Starts from a null handle, then invokes the binding for "&lt;init&gt;" and stores the
        /// returned reference in JObject, so the proxy points at the new Java object only after
        /// this body finishes.
        /// </summary>
        public Object() : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            JObject = (long)(global::System.IntPtr)ObjectFld_0.CallObject(this);
        }
        

        public Class getClass()
        {
            // On the leaf-type path a zero reference means the Java call returned null, which
            // becomes a .NET null; any other reference is wrapped directly in a new Class.
            if (getClassFld_1.IsLeafType)
            {
                long jobj = ((long)((IntPtr)getClassFld_1.CallObject(this)));
                return (jobj == 0) ? null : new Class(new JNIHandle(jobj));
            }
            else
            {
                return (Class)getClassFld_1.CallObject(this, typeof(Class), false);
            }
        }
        
        public void notify()
        {
            notifyFld_2.CallVoid(this);
        }
        
        
        public void notifyAll()
        {
            notifyAllFld_3.CallVoid(this);
        }
        
        
        public void wait(long timeout)
        {
            waitFld_4.CallVoid(this, timeout);
        }
        
        
        public void wait(long timeout, int nanos)
        {
            // The array holds exactly the two arguments added next; the using block disposes the
            // argument wrapper once the call returns or throws.
            jvalue[] jargs = new jvalue[2];
            using (JavaMethodArguments jmethodArgs = new JavaMethodArguments(jargs).Add(timeout).Add(nanos))
            {
                waitFld_5.CallVoid(this, jmethodArgs);
            }
        }
        
        
        public void wait()
        {
            waitFld_6.CallVoid(this);
        }
    }
}
