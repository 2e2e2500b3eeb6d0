/*
 * Wraps a Java javax.naming.NamingEnumeration so .NET code can step through it. The static
 * constructor registers the Java class once and binds each Java method by name and JNI signature.
 * Every instance method forwards to one of those bindings on the wrapped handle. From converts
 * another proxy into this type after checking its Java type. The hasMore/next and
 * hasMoreElements/nextElement pairs both reach the same Java object.
 */
namespace javax.naming
{
    using global::System;
    using global::System.ComponentModel;
    
    using global::Codemesh.JuggerNET;
    
    
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class NamingEnumerationImpl : JuggerNETProxyObject, NamingEnumeration, java.util.Enumeration
    {
        
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;

        
        private static global::Codemesh.JuggerNET.JavaMethod nextFld_0;

        private static global::Codemesh.JuggerNET.JavaMethod hasMoreFld_1;

        private static global::Codemesh.JuggerNET.JavaMethod closeFld_2;

        private static global::Codemesh.JuggerNET.JavaMethod hasMoreElementsFld_3;

        private static global::Codemesh.JuggerNET.JavaMethod nextElementFld_4;
        
        
        /// <summary>
        /// Runs once, before the type is first used, so every binding below exists before any
        /// instance method calls it; the descriptors are JNI signatures, for example "()Z" takes
        /// nothing and returns a boolean.
        /// </summary>
        static NamingEnumerationImpl()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass("javax/naming/NamingEnumeration", typeof(NamingEnumeration), typeof(NamingEnumerationImpl));
            nextFld_0 = new JavaMethod(_cmj_theClass, typeof(object), "next", "()Ljava/lang/Object;");
            hasMoreFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "hasMore", "()Z");
            closeFld_2 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V");
            hasMoreElementsFld_3 = new JavaMethod(_cmj_theClass, typeof(bool), "hasMoreElements", "()Z");
            nextElementFld_4 = new JavaMethod(_cmj_theClass, typeof(object), "nextElement", "()Ljava/lang/Object;");
        }
        
        
        public NamingEnumerationImpl(JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        
        /// <summary>
        /// Returns null instead of throwing when the Java object is not a NamingEnumeration; a .NET
        /// argument that is not a JavaProxy fails the cast with an InvalidCastException before the
        /// type check runs.
        /// </summary>
        public static new global::javax.naming.NamingEnumerationImpl From(object proxy)
        {
            if ((_cmj_theClass.IsTypeOf(((JavaProxy)(proxy)))))
            {
                return new global::javax.naming.NamingEnumerationImpl(new JNIHandle(((JavaProxy)(proxy)).JObjectDuplicate));
            }
            else
            {
                return null;
            }
        }
    
        public object next()
        {
            return (object)nextFld_0.CallObject(((JavaProxy)(this)), typeof(object), false);
        }
        
        
        public bool hasMore()
        {
            return hasMoreFld_1.CallBool(((JavaProxy)(this)));
        }
        
        
        public void close()
        {
            closeFld_2.CallVoid(((JavaProxy)(this)));
        }

        public bool hasMoreElements()
        {
            return hasMoreElementsFld_3.CallBool(((JavaProxy)(this)));
        }
        
        
        public object nextElement()
        {
            return (object)nextElementFld_4.CallObject(((JavaProxy)(this)), typeof(object), false);
        }
    }
}
