/*
 * Wraps a Java sun.reflect.ConstructorAccessor so .NET code can have it build a Java object. The
 * static constructor registers the interface and prepares the single newInstance descriptor, and
 * the instance method forwards to it.
 */
namespace sun.reflect {
    using Codemesh.JuggerNET;

    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class ConstructorAccessorImpl
        : JuggerNETProxyObject
        , sun.reflect.ConstructorAccessor
    {
        private static JavaClass _cmj_theClass;
        
        public ConstructorAccessorImpl(JNIHandle jobj) : base(jobj) { }
    
        static ConstructorAccessorImpl()
        {
            _cmj_theClass = JavaClass.RegisterClass("sun/reflect/ConstructorAccessor", typeof(sun.reflect.ConstructorAccessor), typeof(ConstructorAccessorImpl), null);
            newInstanceFld_0 = new JavaMethod(_cmj_theClass, typeof(object), "newInstance", "([Ljava/lang/Object;)Ljava/lang/Object;", false, false);
        }
        
        public static ConstructorAccessorImpl From(object proxy)
        {
            if( _cmj_theClass.IsTypeOf((JavaProxy)proxy ) ) return new ConstructorAccessorImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else return null;
        }
        
        /// <summary>
        /// The Java constructor's arguments travel as one Object array in a single jvalue slot. The
        /// result is requested only as object, so the caller must convert it to a concrete proxy
        /// type.
        /// </summary>
        public object newInstance(java.lang.ObjectArray arg1)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(arg1) )
            {
                return newInstanceFld_0.CallObject(this, typeof(object), false, jc_method_args);
            }

        }

        //Method and Field declarations
        
        private static global::Codemesh.JuggerNET.JavaMethod newInstanceFld_0;
    }
}
