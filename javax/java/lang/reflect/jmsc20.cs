/*
 * Lets .NET code call Java reflection methods, exception constructors, string arrays, filtered
 * output streams and message consumers through the JuggerNET bridge. Each class works the same
 * way. Its static constructor registers the Java class by its JNI name and caches one JavaMethod
 * per Java member, keyed by member name and JNI descriptor. Instance methods pass their own handle
 * and any arguments to the matching cached JavaMethod, and object results come back as new
 * wrappers. Constructors that create Java objects first build the base with a null handle, then
 * call the Java constructor and store the returned handle in JObject.
 */
namespace java.lang.reflect
{
    /// <summary>
    /// Wraps one Java reflection method object and forwards every call through a JavaMethod cached
    /// in the static fields below, with this instance as the call target.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5e4be533-4e4b-4734-9a52-ff2784a96fba")]
    [global::Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.Method")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    public sealed class Method : java.lang.reflect.AccessibleObject, java.lang.reflect.GenericDeclaration, java.lang.reflect.Member
    {
        /// <summary>
        /// Registered Java class for java/lang/reflect/Method. Every JavaMethod below is built from
        /// it, so it must be assigned before any of them.
        /// </summary>
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
        /// <summary>
        /// Runs once, before any static field is read. Each descriptor follows the JNI form:
        /// "()Ljava/lang/Class;" takes no arguments and returns a Class, "()I" returns an int, and
        /// "()Z" returns a boolean.
        /// </summary>
        static Method()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "java/lang/reflect/Method", typeof( Method));
            getDeclaringClassFld_0 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.Class), "getDeclaringClass", "()Ljava/lang/Class;", false, false);
            getNameFld_1 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( string), "getName", "()Ljava/lang/String;", false, false);
            getModifiersFld_2 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( int), "getModifiers", "()I", false, false);
            getTypeParametersFld_3 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.reflect.TypeVariableArray), "getTypeParameters", "()[Ljava/lang/reflect/TypeVariable;", false, false);
            getReturnTypeFld_4 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.Class), "getReturnType", "()Ljava/lang/Class;", false, false);
            getGenericReturnTypeFld_5 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.reflect.Type), "getGenericReturnType", "()Ljava/lang/reflect/Type;", false, false);
            getParameterTypesFld_6 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.ClassArray), "getParameterTypes", "()[Ljava/lang/Class;", false, false);
            getGenericParameterTypesFld_7 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.reflect.TypeArray), "getGenericParameterTypes", "()[Ljava/lang/reflect/Type;", false, false);
            getExceptionTypesFld_8 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.ClassArray), "getExceptionTypes", "()[Ljava/lang/Class;", false, false);
            getGenericExceptionTypesFld_9 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.reflect.TypeArray), "getGenericExceptionTypes", "()[Ljava/lang/reflect/Type;", false, false);
            toGenericStringFld_10 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( string), "toGenericString", "()Ljava/lang/String;", false, false);
            // "(Ljava/lang/Object;[Ljava/lang/Object;)Ljava/lang/Object;" takes an Object and an
            // Object array and returns an Object, which matches the two parameters of invoke
            // below.
            invokeFld_11 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( object), "invoke", "(Ljava/lang/Object;[Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            isBridgeFld_12 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( bool), "isBridge", "()Z", false, false);
            isVarArgsFld_13 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( bool), "isVarArgs", "()Z", false, false);
            isSyntheticFld_14 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( bool), "isSynthetic", "()Z", false, false);
            getAnnotationFld_15 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.annotation.Annotation), "getAnnotation", "(Ljava/lang/Class;)Ljava/lang/annotation/Annotation;", false, false);
            getDeclaredAnnotationsFld_16 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.annotation.AnnotationArray), "getDeclaredAnnotations", "()[Ljava/lang/annotation/Annotation;", false, false);
            getDefaultValueFld_17 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( object), "getDefaultValue", "()Ljava/lang/Object;", false, false);
            // The leading "[[" marks a two-dimensional array, which is why the result type is
            // AnnotationArrayArray rather than AnnotationArray.
            getParameterAnnotationsFld_18 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.annotation.AnnotationArrayArray), "getParameterAnnotations", "()[[Ljava/lang/annotation/Annotation;", false, false);
        }
        
        /// <summary>
        /// All instances share these cached method handles. The numeric suffix only follows the
        /// order of registration in the static constructor.
        /// </summary>
        private static global::Codemesh.JuggerNET.JavaMethod getDeclaringClassFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod getNameFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod getModifiersFld_2;
        private static global::Codemesh.JuggerNET.JavaMethod getTypeParametersFld_3;
        private static global::Codemesh.JuggerNET.JavaMethod getReturnTypeFld_4;
        private static global::Codemesh.JuggerNET.JavaMethod getGenericReturnTypeFld_5;
        private static global::Codemesh.JuggerNET.JavaMethod getParameterTypesFld_6;
        private static global::Codemesh.JuggerNET.JavaMethod getGenericParameterTypesFld_7;
        private static global::Codemesh.JuggerNET.JavaMethod getExceptionTypesFld_8;
        private static global::Codemesh.JuggerNET.JavaMethod getGenericExceptionTypesFld_9;
        private static global::Codemesh.JuggerNET.JavaMethod toGenericStringFld_10;
        private static global::Codemesh.JuggerNET.JavaMethod invokeFld_11;
        private static global::Codemesh.JuggerNET.JavaMethod isBridgeFld_12;
        private static global::Codemesh.JuggerNET.JavaMethod isVarArgsFld_13;
        private static global::Codemesh.JuggerNET.JavaMethod isSyntheticFld_14;
        private static global::Codemesh.JuggerNET.JavaMethod getAnnotationFld_15;
        private static global::Codemesh.JuggerNET.JavaMethod getDeclaredAnnotationsFld_16;
        private static global::Codemesh.JuggerNET.JavaMethod getDefaultValueFld_17;
        private static global::Codemesh.JuggerNET.JavaMethod getParameterAnnotationsFld_18;
        
        /// <summary>
        /// Wraps a Java object handle that already exists. No Java call is made here.
        /// </summary>
        public Method(global::Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Returns a wrapper for the class that declares this method, or null when Java returns
        /// null.
        /// </summary>
        public java.lang.Class getDeclaringClass()
        {
            // When the cached method is flagged as a leaf, the raw handle is wrapped straight into
            // the declared proxy type. Otherwise the typed CallObject overload is given the
            // expected type and builds the result itself.
            if (getDeclaringClassFld_0.IsLeafType)
            {
                // The untyped overload yields the returned Java reference as a raw handle value,
                // which is cast to IntPtr here.
                global::System.IntPtr obj = ((global::System.IntPtr)(getDeclaringClassFld_0.CallObject(this)));
                unchecked
                {
                    // A handle of 0 means Java returned null, so null is returned rather than a
                    // wrapper around an empty handle.
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.Class(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                // The typed overload already returns a .NET object, so only a cast to Class is
                // needed.
                return ((java.lang.Class)(getDeclaringClassFld_0.CallObject(this, typeof(java.lang.Class), false)));
            }
        }
        
        public string getName()
        {
            // CallString converts the Java string result into a .NET string.
            return getNameFld_1.CallString(this);
        }
        
        public int getModifiers()
        {
            // Returns the Java modifier bit set unchanged. For example, a public static method
            // gives PUBLIC 1 plus STATIC 8, which is 9.
            return getModifiersFld_2.CallInt(this);
        }
        
        /// <summary>
        /// Same leaf and null handling as getDeclaringClass, with the result wrapped as a
        /// TypeVariableArray.
        /// </summary>
        public java.lang.reflect.TypeVariableArray getTypeParameters()
        {
            if (getTypeParametersFld_3.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getTypeParametersFld_3.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.reflect.TypeVariableArray(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.reflect.TypeVariableArray)(getTypeParametersFld_3.CallObject(this, typeof(java.lang.reflect.TypeVariableArray), false)));
            }
        }
        
        /// <summary>
        /// Same pattern as getDeclaringClass, with the result wrapped as the Class of the return
        /// type.
        /// </summary>
        public java.lang.Class getReturnType()
        {
            if (getReturnTypeFld_4.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getReturnTypeFld_4.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.Class(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.Class)(getReturnTypeFld_4.CallObject(this, typeof(java.lang.Class), false)));
            }
        }
        
        public java.lang.reflect.Type getGenericReturnType()
        {
            // Only the typed overload is used here, so there is no leaf branch and no zero-handle
            // check.
            return ((java.lang.reflect.Type)(getGenericReturnTypeFld_5.CallObject(this, typeof(java.lang.reflect.Type), false)));
        }
        
        /// <summary>
        /// Same leaf and null handling, with the Java Class[] wrapped as a ClassArray.
        /// </summary>
        public java.lang.ClassArray getParameterTypes()
        {
            if (getParameterTypesFld_6.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getParameterTypesFld_6.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.ClassArray(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.ClassArray)(getParameterTypesFld_6.CallObject(this, typeof(java.lang.ClassArray), false)));
            }
        }
        
        /// <summary>
        /// Same pattern, with the Java Type[] wrapped as a TypeArray.
        /// </summary>
        public java.lang.reflect.TypeArray getGenericParameterTypes()
        {
            if (getGenericParameterTypesFld_7.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getGenericParameterTypesFld_7.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.reflect.TypeArray(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.reflect.TypeArray)(getGenericParameterTypesFld_7.CallObject(this, typeof(java.lang.reflect.TypeArray), false)));
            }
        }
        
        /// <summary>
        /// Same pattern as getParameterTypes, but the array comes from the Java getExceptionTypes
        /// member.
        /// </summary>
        public java.lang.ClassArray getExceptionTypes()
        {
            if (getExceptionTypesFld_8.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getExceptionTypesFld_8.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.ClassArray(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.ClassArray)(getExceptionTypesFld_8.CallObject(this, typeof(java.lang.ClassArray), false)));
            }
        }
        
        /// <summary>
        /// Same pattern as getGenericParameterTypes, applied to the declared exception types.
        /// </summary>
        public java.lang.reflect.TypeArray getGenericExceptionTypes()
        {
            if (getGenericExceptionTypesFld_9.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getGenericExceptionTypesFld_9.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.reflect.TypeArray(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.reflect.TypeArray)(getGenericExceptionTypesFld_9.CallObject(this, typeof(java.lang.reflect.TypeArray), false)));
            }
        }
        
        public string toGenericString()
        {
            return toGenericStringFld_10.CallString(this);
        }
        
        /// <summary>
        /// Calls the wrapped Java method on obj with the elements of args as its arguments, and
        /// returns the result as a plain .NET object.
        /// </summary>
        public object invoke(object obj, java.lang.ObjectArray args)
        {
            // Two slots, one for each parameter in the descriptor. The Add calls must keep the
            // descriptor's order: the receiver first, then the argument array.
            global::Codemesh.JuggerNET.jvalue[] stackArgs = new global::Codemesh.JuggerNET.jvalue[2];
            using (global::Codemesh.JuggerNET.JavaMethodArguments methodArgs = new global::Codemesh.JuggerNET.JavaMethodArguments(stackArgs).Add(obj).Add(args))
            {
                // The using block disposes the argument holder once the call returns or throws.
                return invokeFld_11.CallObject(this, typeof(object), false, methodArgs);
            }
        }
        
        public bool isBridge()
        {
            // Each of these three boolean queries is a single call with no arguments, converted
            // through CallBool.
            return isBridgeFld_12.CallBool(this);
        }
        
        public bool isVarArgs()
        {
            return isVarArgsFld_13.CallBool(this);
        }
        
        public bool isSynthetic()
        {
            return isSyntheticFld_14.CallBool(this);
        }
        
        /// <summary>
        /// The result is typed only as object, because Java declares getDefaultValue to return
        /// Object.
        /// </summary>
        public object getDefaultValue()
        {
            return ((object)(getDefaultValueFld_17.CallObject(this, typeof(object), false)));
        }
        
        /// <summary>
        /// Same leaf and null handling as the other array getters, with one inner annotation array
        /// for each parameter.
        /// </summary>
        public java.lang.annotation.AnnotationArrayArray getParameterAnnotations()
        {
            if (getParameterAnnotationsFld_18.IsLeafType)
            {
                global::System.IntPtr obj = ((global::System.IntPtr)(getParameterAnnotationsFld_18.CallObject(this)));
                unchecked
                {
                    long jobj = ((long)(obj));
                    if ((jobj == 0L))
                    {
                        return null;
                    }
                    else
                    {
                        return new java.lang.annotation.AnnotationArrayArray(new global::Codemesh.JuggerNET.JNIHandle(jobj));
                    }
                }
            }
            else
            {
                return ((java.lang.annotation.AnnotationArrayArray)(getParameterAnnotationsFld_18.CallObject(this, typeof(java.lang.annotation.AnnotationArrayArray), false)));
            }
        }
    }
}
namespace java.lang
{
    /// <summary>
    /// Wraps java.lang.IndexOutOfBoundsException. The class is not sealed because
    /// ArrayIndexOutOfBoundsException below derives from it.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("29936582-4e4b-4734-9a52-ff2784a96fba")]
    [global::Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.IndexOutOfBoundsException")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    public class IndexOutOfBoundsException : java.lang.RuntimeException
    {
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
        static IndexOutOfBoundsException()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "java/lang/IndexOutOfBoundsException", typeof( IndexOutOfBoundsException));
            // "<init>" is the JNI name for a constructor. The "()V" form takes no arguments and
            // the "(Ljava/lang/String;)V" form takes one message string.
            IndexOutOfBoundsExceptionFld_0 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.IndexOutOfBoundsException), "<init>", "()V", false, false);
            IndexOutOfBoundsExceptionFld_1 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.IndexOutOfBoundsException), "<init>", "(Ljava/lang/String;)V", false, false);
        }
        
        private static global::Codemesh.JuggerNET.JavaMethod IndexOutOfBoundsExceptionFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod IndexOutOfBoundsExceptionFld_1;
        
        /// <summary>
        /// Wraps an exception object that already exists in Java. No Java constructor runs.
        /// </summary>
        public IndexOutOfBoundsException(global::Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// The base is built with a null handle because no Java object exists yet. The body then
        /// runs the Java constructor and stores the handle of the new object in JObject.
        /// </summary>
        public IndexOutOfBoundsException() : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            this.JObject = ((long)(((global::System.IntPtr)(IndexOutOfBoundsExceptionFld_0.CallObject(this)))));
        }
        
        public IndexOutOfBoundsException(string s) : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            // One slot for the single string argument, which is released with the using block
            // after the constructor call.
            global::Codemesh.JuggerNET.jvalue[] stackArgs = new global::Codemesh.JuggerNET.jvalue[1];
            using (global::Codemesh.JuggerNET.JavaMethodArguments methodArgs = new global::Codemesh.JuggerNET.JavaMethodArguments(stackArgs).Add(s))
            {
                this.JObject = ((long)(((global::System.IntPtr)(IndexOutOfBoundsExceptionFld_1.CallObject(this, methodArgs)))));
            }
        }
    }
}
namespace java.lang
{
    /// <summary>
    /// Wraps java.lang.ArrayIndexOutOfBoundsException, using the same construction pattern as its
    /// base class.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("64fdb2fb-4e4b-4734-9a52-ff2784a96fba")]
    [global::Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.ArrayIndexOutOfBoundsException")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    public class ArrayIndexOutOfBoundsException : java.lang.IndexOutOfBoundsException
    {
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
        static ArrayIndexOutOfBoundsException()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "java/lang/ArrayIndexOutOfBoundsException", typeof( ArrayIndexOutOfBoundsException));
            ArrayIndexOutOfBoundsExceptionFld_0 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.ArrayIndexOutOfBoundsException), "<init>", "()V", false, false);
            // "(I)V" is the constructor that takes a single int index.
            ArrayIndexOutOfBoundsExceptionFld_1 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.ArrayIndexOutOfBoundsException), "<init>", "(I)V", false, false);
            ArrayIndexOutOfBoundsExceptionFld_2 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.lang.ArrayIndexOutOfBoundsException), "<init>", "(Ljava/lang/String;)V", false, false);
        }
        
        private static global::Codemesh.JuggerNET.JavaMethod ArrayIndexOutOfBoundsExceptionFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod ArrayIndexOutOfBoundsExceptionFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod ArrayIndexOutOfBoundsExceptionFld_2;
        
        public ArrayIndexOutOfBoundsException(global::Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        public ArrayIndexOutOfBoundsException() : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            this.JObject = ((long)(((global::System.IntPtr)(ArrayIndexOutOfBoundsExceptionFld_0.CallObject(this)))));
        }
        
        /// <summary>
        /// Creates the Java exception from an index. The int is passed as the only argument to the
        /// "(I)V" constructor.
        /// </summary>
        public ArrayIndexOutOfBoundsException(int index) : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            global::Codemesh.JuggerNET.jvalue[] stackArgs = new global::Codemesh.JuggerNET.jvalue[1];
            using (global::Codemesh.JuggerNET.JavaMethodArguments methodArgs = new global::Codemesh.JuggerNET.JavaMethodArguments(stackArgs).Add(index))
            {
                this.JObject = ((long)(((global::System.IntPtr)(ArrayIndexOutOfBoundsExceptionFld_1.CallObject(this, methodArgs)))));
            }
        }
        
        /// <summary>
        /// Creates the Java exception from a message string through the "(Ljava/lang/String;)V"
        /// constructor.
        /// </summary>
        public ArrayIndexOutOfBoundsException(string s) : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            global::Codemesh.JuggerNET.jvalue[] stackArgs = new global::Codemesh.JuggerNET.jvalue[1];
            using (global::Codemesh.JuggerNET.JavaMethodArguments methodArgs = new global::Codemesh.JuggerNET.JavaMethodArguments(stackArgs).Add(s))
            {
                this.JObject = ((long)(((global::System.IntPtr)(ArrayIndexOutOfBoundsExceptionFld_2.CallObject(this, methodArgs)))));
            }
        }
    }
}
namespace java.lang
{
    /// <summary>
    /// "[Ljava/lang/String;" is the JNI name of a Java String array. Element access goes through
    /// the JuggerNETProxyArray base.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("ba1bbdc1-4e4b-4734-9a52-ff2784a96fba")]
    [global::Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/String;")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    public sealed class StringArray : global::Codemesh.JuggerNET.JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable
    {
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
        /// <summary>
        /// Registered element class, which maps java/lang/String to the .NET string type so that
        /// elements can be converted.
        /// </summary>
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theElementClass;
        /// <summary>
        /// Array constructor used by the size-taking constructor below.
        /// </summary>
        private static global::Codemesh.JuggerNET.JavaMethod _cmj_theCtor;
        /// <summary>
        /// Registers the array class before the array constructor, because the constructor is built
        /// from _cmj_theClass.
        /// </summary>
        static StringArray()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "[Ljava/lang/String;", typeof( StringArray));
            _cmj_theCtor = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( StringArray), "<arrinit>", "L", false);
            _cmj_theElementClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "java/lang/String", typeof( string));
        }
        /// <summary>
        /// Creates a new Java String array with size elements through the cached array constructor
        /// and element class.
        /// </summary>
        public StringArray(int size) : 
                base(_cmj_theCtor, _cmj_theElementClass, size)
        {
        }
        
        public StringArray(global::Codemesh.JuggerNET.JNIHandle jobject) : 
                base(jobject)
        {
        }
        
        /// <summary>
        /// Copies a .NET array into a new Java array one element at a time. For example, {"a", "b"}
        /// gives a Java array of length 2 with index 0 set to "a" and index 1 set to "b". A null
        /// array throws NullReferenceException at arr.Length.
        /// </summary>
        public static implicit operator StringArray(string[] arr)
        {
            StringArray proxy = new StringArray(arr.Length);
            for (int i = 0; (i < arr.Length); i = (i + 1))
            {
                proxy.SetElement(i, arr[i]);
            }
            return proxy;
        }
        
        /// <summary>
        /// Returns a String-array view of another array proxy only when its Java class matches, and
        /// null otherwise. The new wrapper is built from proxy.JObjectDuplicate rather than from
        /// the source proxy's own handle.
        /// </summary>
        public static StringArray From(global::Codemesh.JuggerNET.JuggerNETProxyArray proxy)
        {
            if (_cmj_theClass.IsTypeOf(proxy))
            {
                return new StringArray(new global::Codemesh.JuggerNET.JNIHandle(proxy.JObjectDuplicate));
            }
            return null;
        }
        
        /// <summary>
        /// Always 1, since a Java String array has a single dimension.
        /// </summary>
        public override int Rank
        {
            get
            {
                return 1;
            }
        }
        /// <summary>
        /// The indexer getter passes this type to GetElement so that each element is converted to
        /// string.
        /// </summary>
        public override global::System.Type ElementType
        {
            get
            {
                return typeof(string);
            }
        }
        /// <summary>
        /// Reads or writes one element of the Java array at the given index.
        /// </summary>
        public string this[int index]
        {
            get
            {
                return ((string)(this.GetElement(this.ElementType, index)));
            }
            set
            {
                this.SetElement(index, value);
                // Keeps both the array and the value reachable until SetElement has returned, so
                // that neither can be collected while the element is still being written.
                global::System.GC.KeepAlive( this);
                global::System.GC.KeepAlive(value);
            }
        }
    }
}
namespace java.io
{
    /// <summary>
    /// Wraps java.io.FilterOutputStream. It is not sealed, so that subclasses can build on it.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("85b7cb8c-4e4b-4734-9a52-ff2784a96fba")]
    [global::Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.io.FilterOutputStream")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    public class FilterOutputStream : java.io.OutputStream
    {
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
        static FilterOutputStream()
        {
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "java/io/FilterOutputStream", typeof( FilterOutputStream));
            // Descriptors: "(Ljava/io/OutputStream;)V" is the constructor that takes the inner
            // stream, "(I)V" writes one int, "([B)V" writes a byte array, and "([BII)V" writes a
            // byte array with an int offset and an int length.
            FilterOutputStreamFld_0 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( java.io.FilterOutputStream), "<init>", "(Ljava/io/OutputStream;)V", false, false);
            writeFld_1 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "write", "(I)V", false, false);
            writeFld_2 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "write", "([B)V", false, false);
            writeFld_3 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "write", "([BII)V", false, false);
            flushFld_4 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "flush", "()V", false, false);
            closeFld_5 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "close", "()V", false, false);
        }
        
        private static global::Codemesh.JuggerNET.JavaMethod FilterOutputStreamFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod writeFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod writeFld_2;
        private static global::Codemesh.JuggerNET.JavaMethod writeFld_3;
        private static global::Codemesh.JuggerNET.JavaMethod flushFld_4;
        private static global::Codemesh.JuggerNET.JavaMethod closeFld_5;
        
        /// <summary>
        /// Wraps a stream object that already exists in Java.
        /// </summary>
        public FilterOutputStream(global::Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Creates a Java FilterOutputStream around out_. As with the other constructors, the base
        /// starts with a null handle and JObject is set from the result of the Java constructor.
        /// </summary>
        public FilterOutputStream(java.io.OutputStream out_) : 
                base(global::Codemesh.JuggerNET.JNIHandle.NULL)
        {
            global::Codemesh.JuggerNET.jvalue[] stackArgs = new global::Codemesh.JuggerNET.jvalue[1];
            using (global::Codemesh.JuggerNET.JavaMethodArguments methodArgs = new global::Codemesh.JuggerNET.JavaMethodArguments(stackArgs).Add(out_))
            {
                this.JObject = ((long)(((global::System.IntPtr)(FilterOutputStreamFld_0.CallObject(this, methodArgs)))));
            }
        }
        
        /// <summary>
        /// Overrides the OutputStream write so that the Java FilterOutputStream write(int) runs.
        /// The single int is passed directly, without an argument holder.
        /// </summary>
        public override void write(int b)
        {
            writeFld_1.CallVoid(this, b);
        }
    }
}
namespace javax.jms
{
    /// <summary>
    /// .NET implementation of the MessageConsumer interface that forwards each member to a Java
    /// javax.jms.MessageConsumer.
    /// </summary>
    [global::Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class MessageConsumerImpl : global::Codemesh.JuggerNET.JuggerNETProxyObject, MessageConsumer
    {
        private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
        static MessageConsumerImpl()
        {
            // Registers the Java interface with both the .NET interface type and this implementing
            // class, so that the class is tied to javax/jms/MessageConsumer.
            _cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass( "javax/jms/MessageConsumer", typeof( MessageConsumer), typeof( MessageConsumerImpl), null);
            getMessageSelectorFld_0 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( string), "getMessageSelector", "()Ljava/lang/String;", false, false);
            getMessageListenerFld_1 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( javax.jms.MessageListener), "getMessageListener", "()Ljavax/jms/MessageListener;", false, false);
            setMessageListenerFld_2 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "setMessageListener", "(Ljavax/jms/MessageListener;)V", false, false);
            receiveFld_3 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( javax.jms.Message), "receive", "()Ljavax/jms/Message;", false, false);
            // "(J)Ljavax/jms/Message;" takes a long timeout and returns a Message.
            receiveFld_4 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( javax.jms.Message), "receive", "(J)Ljavax/jms/Message;", false, false);
            receiveNoWaitFld_5 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( javax.jms.Message), "receiveNoWait", "()Ljavax/jms/Message;", false, false);
            closeFld_6 = new global::Codemesh.JuggerNET.JavaMethod( _cmj_theClass, typeof( void), "close", "()V", false, false);
        }
        
        private static global::Codemesh.JuggerNET.JavaMethod getMessageSelectorFld_0;
        private static global::Codemesh.JuggerNET.JavaMethod getMessageListenerFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod setMessageListenerFld_2;
        private static global::Codemesh.JuggerNET.JavaMethod receiveFld_3;
        private static global::Codemesh.JuggerNET.JavaMethod receiveFld_4;
        private static global::Codemesh.JuggerNET.JavaMethod receiveNoWaitFld_5;
        private static global::Codemesh.JuggerNET.JavaMethod closeFld_6;
        
        /// <summary>
        /// Wraps an existing Java consumer handle without any Java call.
        /// </summary>
        public MessageConsumerImpl(global::Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Returns a consumer wrapper when proxy refers to a Java MessageConsumer, and null
        /// otherwise. A non-null argument that is not a JavaProxy throws InvalidCastException at
        /// the cast.
        /// </summary>
        public static MessageConsumerImpl From(object proxy)
        {
            if (_cmj_theClass.IsTypeOf(((global::Codemesh.JuggerNET.JavaProxy)(proxy))))
            {
                return new MessageConsumerImpl(new global::Codemesh.JuggerNET.JNIHandle(((global::Codemesh.JuggerNET.JavaProxy)(proxy)).JObjectDuplicate));
            }
            return null;
        }
        
        public string getMessageSelector()
        {
            // Returns the consumer's message selector string, converted through CallString.
            return getMessageSelectorFld_0.CallString(this);
        }
        
        public MessageListener getMessageListener()
        {
            // Returns the current listener as a MessageListener, or whatever the typed call yields
            // when no listener is set.
            return ((MessageListener)(getMessageListenerFld_1.CallObject(this, typeof(MessageListener), false)));
        }
        
        public void setMessageListener(MessageListener listener)
        {
            // Passes the listener together with typeof(MessageListener), so the argument is
            // marshalled as that interface type.
            setMessageListenerFld_2.CallVoid(this, listener, typeof(MessageListener));
        }
        
        public Message receive()
        {
            // JMS receive with no arguments blocks until a message arrives or the consumer is
            // closed.
            return ((Message)(receiveFld_3.CallObject(this, typeof(Message), false)));
        }
        
        /// <summary>
        /// Waits at most timeout milliseconds. Under JMS, a timeout of 0 waits with no time limit,
        /// and null is returned if the wait ends with no message.
        /// </summary>
        public Message receive(long timeout)
        {
            // One slot for the long timeout, which matches the J in the descriptor.
            global::Codemesh.JuggerNET.jvalue[] stackArgs = new global::Codemesh.JuggerNET.jvalue[1];
            using (global::Codemesh.JuggerNET.JavaMethodArguments methodArgs = new global::Codemesh.JuggerNET.JavaMethodArguments(stackArgs).Add(timeout))
            {
                return ((Message)(receiveFld_4.CallObject(this, typeof(Message), false, methodArgs)));
            }
        }
        
        public Message receiveNoWait()
        {
            // Returns at once. Under JMS, the result is null when no message is ready.
            return ((Message)(receiveNoWaitFld_5.CallObject(this, typeof(Message), false)));
        }
        
        public void close()
        {
            // Closes the Java consumer. Under JMS, this also ends any receive call that is blocked
            // on it.
            closeFld_6.CallVoid(this);
        }
    }
}
