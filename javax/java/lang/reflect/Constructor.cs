/*
 * Exposes a Java java.lang.reflect.Constructor object to .NET and COM callers. Through it they can
 * read the declaring class, name, modifiers, parameter types, exception types, type parameters and
 * parameter annotations, and create a Java object with it. The static constructor registers the
 * Java class and builds one shared JavaMethod descriptor per Java method, and each public method
 * forwards to one descriptor. Getters that return proxies test the descriptor's IsLeafType flag.
 * When it is set, they take the raw reference, map zero to null and wrap the reference directly in
 * the proxy type; otherwise they use the typed CallObject and cast its result.
 */
namespace java.lang.reflect
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// AutoDual and the fixed Guid expose this class to COM clients with a stable identity. The
    /// Guid must not change once clients depend on it.
    /// </summary>
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(CodegenVersion="3.3.13.2612", IsLeafType=true, JavaName="java.lang.reflect.Constructor")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [Guid("c8f45204-4e4b-4734-9a52-ff2784a96fba")]
    public sealed class Constructor : AccessibleObject, GenericDeclaration, Member
    {

        /// <summary>
        /// Class handle for java/lang/reflect/Constructor, assigned once in the static constructor
        /// and used to resolve every descriptor below.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;

        private static Codemesh.JuggerNET.JavaMethod getDeclaringClassFld_0;

        private static Codemesh.JuggerNET.JavaMethod getNameFld_1;

        private static Codemesh.JuggerNET.JavaMethod getModifiersFld_2;

        private static Codemesh.JuggerNET.JavaMethod getTypeParametersFld_3;

        private static Codemesh.JuggerNET.JavaMethod getParameterTypesFld_4;

        private static Codemesh.JuggerNET.JavaMethod getGenericParameterTypesFld_5;

        private static Codemesh.JuggerNET.JavaMethod getExceptionTypesFld_6;

        private static Codemesh.JuggerNET.JavaMethod getGenericExceptionTypesFld_7;

        private static Codemesh.JuggerNET.JavaMethod toGenericStringFld_8;

        private static Codemesh.JuggerNET.JavaMethod newInstanceFld_9;

        private static Codemesh.JuggerNET.JavaMethod isVarArgsFld_10;

        private static Codemesh.JuggerNET.JavaMethod isSyntheticFld_11;

        private static Codemesh.JuggerNET.JavaMethod getAnnotationFld_12;

        private static Codemesh.JuggerNET.JavaMethod getDeclaredAnnotationsFld_13;

        private static Codemesh.JuggerNET.JavaMethod getParameterAnnotationsFld_14;

        /// <summary>
        /// Runs once before the type is first used. Signatures whose return starts with [ denote
        /// Java arrays and map to the array proxy types. For example ()[Ljava/lang/Class; maps to
        /// ClassArray, and [[ maps to AnnotationArrayArray.
        /// </summary>
        static Constructor()
        {
            // Unlike TopicSessionImpl, which also passes an implementation type and a null, this
            // registration passes only the proxy type itself.
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/reflect/Constructor", typeof(Constructor));
            getDeclaringClassFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Class), "getDeclaringClass", "()Ljava/lang/Class;", false, false);
            getNameFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getName", "()Ljava/lang/String;", false, false);
            getModifiersFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getModifiers", "()I", false, false);
            getTypeParametersFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TypeVariableArray), "getTypeParameters", "()[Ljava/lang/reflect/TypeVariable;", false, false);
            getParameterTypesFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(ClassArray), "getParameterTypes", "()[Ljava/lang/Class;", false, false);
            getGenericParameterTypesFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TypeArray), "getGenericParameterTypes", "()[Ljava/lang/reflect/Type;", false, false);
            getExceptionTypesFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(ClassArray), "getExceptionTypes", "()[Ljava/lang/Class;", false, false);
            getGenericExceptionTypesFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TypeArray), "getGenericExceptionTypes", "()[Ljava/lang/reflect/Type;", false, false);
            toGenericStringFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toGenericString", "()Ljava/lang/String;", false, false);
            // The Java newInstance takes one Object[] parameter, so the whole argument list
            // travels as a single array value.
            newInstanceFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "newInstance", "([Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            isVarArgsFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isVarArgs", "()Z", false, false);
            isSyntheticFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isSynthetic", "()Z", false, false);
            getAnnotationFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.annotation.Annotation), "getAnnotation", "(Ljava/lang/Class;)Ljava/lang/annotation/Annotation;", false, false);
            getDeclaredAnnotationsFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.annotation.AnnotationArray), "getDeclaredAnnotations", "()[Ljava/lang/annotation/Annotation;", false, false);
            getParameterAnnotationsFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.annotation.AnnotationArrayArray), "getParameterAnnotations", "()[[Ljava/lang/annotation/Annotation;", false, false);
        }

        /// <summary>
        /// Wraps an existing Java reference without checking its type. The leaf-type getters build
        /// their Class and array proxies with this same JNIHandle-based constructor shape.
        /// </summary>
        public Constructor(Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }

        /// <summary>
        /// In the leaf-type branch, CallObject(this) yields the raw Java reference as an IntPtr. A
        /// value of 0 means Java returned null, and the method returns null. Any other value, say
        /// 0x1A2B, is wrapped as new Class(new JNIHandle(0x1A2B)).
        /// </summary>
        public Class getDeclaringClass()
        {
            if (getDeclaringClassFld_0.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getDeclaringClassFld_0.CallObject(this)));
                // Comparing as a long covers both 32-bit and 64-bit pointer sizes, so a zero
                // reference is caught on either.
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new Class(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                // This typed call is used when the descriptor is not a leaf type. The cast assumes
                // the result is a Class proxy.
                return ((Class)(getDeclaringClassFld_0.CallObject(this, typeof(Class), false)));
            }
        }

        public string getName()
        {
            // The string comes back through CallString, so this method does no proxy wrapping or
            // zero check.
            return getNameFld_1.CallString(this);
        }

        public int getModifiers()
        {
            return getModifiersFld_2.CallInt(this);
        }

        /// <summary>
        /// Same leaf-type pattern as getDeclaringClass, yielding a TypeVariableArray proxy or null.
        /// </summary>
        public TypeVariableArray getTypeParameters()
        {
            if (getTypeParametersFld_3.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getTypeParametersFld_3.CallObject(this)));
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new TypeVariableArray(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                return ((TypeVariableArray)(getTypeParametersFld_3.CallObject(this, typeof(TypeVariableArray), false)));
            }
        }

        /// <summary>
        /// Returns the parameter types as a ClassArray. A zero reference gives null rather than an
        /// empty array.
        /// </summary>
        public ClassArray getParameterTypes()
        {
            if (getParameterTypesFld_4.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getParameterTypesFld_4.CallObject(this)));
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new ClassArray(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                return ((ClassArray)(getParameterTypesFld_4.CallObject(this, typeof(ClassArray), false)));
            }
        }

        public TypeArray getGenericParameterTypes()
        {
            if (getGenericParameterTypesFld_5.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getGenericParameterTypesFld_5.CallObject(this)));
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new TypeArray(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                return ((TypeArray)(getGenericParameterTypesFld_5.CallObject(this, typeof(TypeArray), false)));
            }
        }

        /// <summary>
        /// Same pattern as getParameterTypes, returning the exception classes declared by the
        /// constructor as a ClassArray.
        /// </summary>
        public ClassArray getExceptionTypes()
        {
            if (getExceptionTypesFld_6.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getExceptionTypesFld_6.CallObject(this)));
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new ClassArray(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                return ((ClassArray)(getExceptionTypesFld_6.CallObject(this, typeof(ClassArray), false)));
            }
        }

        public TypeArray getGenericExceptionTypes()
        {
            if (getGenericExceptionTypesFld_7.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getGenericExceptionTypesFld_7.CallObject(this)));
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new TypeArray(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                return ((TypeArray)(getGenericExceptionTypesFld_7.CallObject(this, typeof(TypeArray), false)));
            }
        }

        public string toGenericString()
        {
            return toGenericStringFld_8.CallString(this);
        }

        /// <summary>
        /// Creates a Java object by invoking this constructor. The initargs array is added as one
        /// argument that fills the single buffer slot. The result comes back as a plain object, so
        /// callers cast it to the proxy type they expect. Java reflection requires initargs to hold
        /// one element per constructor parameter, for example two elements for a two-parameter
        /// constructor.
        /// </summary>
        public object newInstance(
                    ObjectArray initargs)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(initargs))
            {
                return (newInstanceFld_9.CallObject(this, typeof(object), false, args));
            }
        }

        /// <summary>
        /// Primitive results use CallBool and need no wrapping.
        /// </summary>
        public bool isVarArgs()
        {
            return isVarArgsFld_10.CallBool(this);
        }

        public bool isSynthetic()
        {
            return isSyntheticFld_11.CallBool(this);
        }

        /// <summary>
        /// Returns one annotation array per constructor parameter as an AnnotationArrayArray. It
        /// uses the same zero-to-null leaf-type handling as the other getters.
        /// </summary>
        public java.lang.annotation.AnnotationArrayArray getParameterAnnotations()
        {
            if (getParameterAnnotationsFld_14.IsLeafType)
            {
                global::System.IntPtr internalResult = ((global::System.IntPtr)(getParameterAnnotationsFld_14.CallObject(this)));
                if ((((long)(internalResult)) == 0))
                {
                    return null;
                }
                else
                {
                    return new java.lang.annotation.AnnotationArrayArray(new Codemesh.JuggerNET.JNIHandle((long)(internalResult)));
                }
            }
            else
            {
                return ((java.lang.annotation.AnnotationArrayArray)(getParameterAnnotationsFld_14.CallObject(this, typeof(java.lang.annotation.AnnotationArrayArray), false)));
            }
        }
    }
}
