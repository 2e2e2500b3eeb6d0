/*
 * Wraps a Java java.lang.reflect.Member so .NET code can read a field's, method's or constructor's
 * declaring class, name, modifier bits and synthetic flag. The static constructor registers the
 * interface and builds four method descriptors plus two static field descriptors. The PUBLIC and
 * DECLARED properties read the Java interface constants through those field descriptors.
 */
namespace java.lang.reflect {
    using Codemesh.JuggerNET;

    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class MemberImpl
        : JuggerNETProxyObject
        , java.lang.reflect.Member
    {
        private static JavaClass _cmj_theClass;
        
        public MemberImpl(JNIHandle jobj) : base(jobj) { }
    
        static MemberImpl()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/reflect/Member", typeof(java.lang.reflect.Member), typeof(MemberImpl), null);
            getDeclaringClassFld_0 = new JavaMethod(_cmj_theClass, typeof(java.lang.Class), "getDeclaringClass", "()Ljava/lang/Class;", false, false);
            getNameFld_1 = new JavaMethod(_cmj_theClass, typeof(string), "getName", "()Ljava/lang/String;", false, false);
            getModifiersFld_2 = new JavaMethod(_cmj_theClass, typeof(int), "getModifiers", "()I", false, false);
            isSyntheticFld_3 = new JavaMethod(_cmj_theClass, typeof(bool), "isSynthetic", "()Z", false, false);
            // The two trailing true flags mark these as static int fields on the Java interface,
            // read with no instance.
            _cmj_PUBLIC = new JavaField(_cmj_theClass, typeof(int), "PUBLIC", "I", true, true);
            _cmj_DECLARED = new JavaField(_cmj_theClass, typeof(int), "DECLARED", "I", true, true);
        }
        
        /// <summary>
        /// Throws InvalidCastException for a non-JavaProxy. It returns a new MemberImpl over the
        /// handle from JObjectDuplicate when the Java object is a Member, and null otherwise.
        /// </summary>
        public static MemberImpl From(object proxy)
        {
            if( _cmj_theClass.IsTypeOf((JavaProxy)proxy ) ) return new MemberImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else return null;
        }
        
        /// <summary>
        /// The getter reads the Java constant through its field descriptor on each access; this
        /// class keeps no copy of the value.
        /// </summary>
        public static int PUBLIC
        {
            get
            {
                return _cmj_PUBLIC.staticintValue;
            }
        }
        
        public static int DECLARED
        {
            get
            {
                return _cmj_DECLARED.staticintValue;
            }
        }
        
        public java.lang.Class getDeclaringClass()
        {
            // This uses the same leaf-type path as SetImpl.toArray: a raw id of 0 becomes null,
            // and any other id is wrapped in a new java.lang.Class.
            if( getDeclaringClassFld_0.IsLeafType )
            {
                long jobj_id = (long)getDeclaringClassFld_0.CallObject(this);
                return (jobj_id == 0) ? null : new java.lang.Class( new JNIHandle( jobj_id ) );
            } else
            {
                return (java.lang.Class)getDeclaringClassFld_0.CallObject(this, typeof(java.lang.Class), false);
            }
        }
        
        public string getName()
        {
            return getNameFld_1.CallString(this);
        }
        
        public int getModifiers()
        {
            // The returned int is the Java modifier bit mask, so several flags can be set at once.
            return getModifiersFld_2.CallInt(this);
        }
        
        public bool isSynthetic()
        {
            return isSyntheticFld_3.CallBool(this);
        }

        //Method and Field declarations
        
        private static global::Codemesh.JuggerNET.JavaMethod getDeclaringClassFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod getNameFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod getModifiersFld_2;
        private static global::Codemesh.JuggerNET.JavaMethod isSyntheticFld_3;
        private static global::Codemesh.JuggerNET.JavaField _cmj_PUBLIC;
        private static global::Codemesh.JuggerNET.JavaField _cmj_DECLARED;
    }
}
