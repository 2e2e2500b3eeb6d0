/*
 * Wraps a Java class object so that .NET code can use Java reflection through the bridge. A static
 * constructor runs once. It registers the Java class and then builds one JavaMethod binding per
 * Java member from the member's name and JNI descriptor. Each public method forwards to its
 * binding, with this instance as the Java receiver. Methods that take arguments first pack them
 * into a jvalue array through a JavaMethodArguments block, which is disposed once the call
 * returns. Object results are either raw handles that are wrapped here, with zero mapped to null,
 * or proxies already typed by the bridge, depending on each binding's IsLeafType flag.
 */
namespace java.lang {
    using System;
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.JNI;
    /// <summary>
    /// AutoDual exposes the public members to COM as a dual class interface whose layout follows
    /// the member list, so adding, removing or reordering public members changes what COM clients
    /// bind to; the fixed Guid keeps the COM identity the same across builds.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    [System.Runtime.InteropServices.GuidAttribute("6c2b80e3-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.Class")]
    public sealed class Class : Object, java.io.Serializable, java.lang.reflect.GenericDeclaration, java.lang.reflect.Type, java.lang.reflect.AnnotatedElement {
        /// <summary>
        /// Registered handle for java/lang/Class. Every JavaMethod below is constructed against it,
        /// so it has to be assigned before any of them, which the static constructor does first.
        /// </summary>
        private static JavaClass _cmj_theClass;

        
        /// <summary>
        /// Each field from here to the end of the list holds the binding for one Java member. Each
        /// is assigned only in the static constructor and shared by all instances, and the numeric
        /// suffix only orders them. This entry is the only one created with both trailing flags set
        /// to true.
        /// </summary>
        private static JavaMethod forNameFld_0;

        
        private static JavaMethod newInstanceFld_1;

        
        private static JavaMethod isInstanceFld_2;

        
        private static JavaMethod isAssignableFromFld_3;

        
        private static JavaMethod isInterfaceFld_4;

        
        private static JavaMethod isArrayFld_5;

        
        private static JavaMethod isPrimitiveFld_6;

        
        private static JavaMethod isAnnotationFld_7;

        
        private static JavaMethod isSyntheticFld_8;

        
        private static JavaMethod getNameFld_9;

        
        private static JavaMethod getTypeParametersFld_10;

        
        private static JavaMethod getSuperclassFld_11;

        
        private static JavaMethod getGenericSuperclassFld_12;

        
        private static JavaMethod getInterfacesFld_13;

        
        private static JavaMethod getGenericInterfacesFld_14;

        
        private static JavaMethod getComponentTypeFld_15;

        
        private static JavaMethod getModifiersFld_16;

        
        private static JavaMethod getSignersFld_17;

        
        private static JavaMethod getEnclosingMethodFld_18;

        
        private static JavaMethod getEnclosingConstructorFld_19;

        
        private static JavaMethod getDeclaringClassFld_20;

        
        private static JavaMethod getEnclosingClassFld_21;

        
        private static JavaMethod getSimpleNameFld_22;

        
        private static JavaMethod getCanonicalNameFld_23;

        
        private static JavaMethod isAnonymousClassFld_24;

        
        private static JavaMethod isLocalClassFld_25;

        
        private static JavaMethod isMemberClassFld_26;

        
        private static JavaMethod getClassesFld_27;

        
        private static JavaMethod getFieldsFld_28;

        
        private static JavaMethod getMethodsFld_29;

        
        private static JavaMethod getConstructorsFld_30;

        
        private static JavaMethod getFieldFld_31;

        
        private static JavaMethod getMethodFld_32;

        
        private static JavaMethod getConstructorFld_33;

        
        private static JavaMethod getDeclaredClassesFld_34;

        
        private static JavaMethod getDeclaredFieldsFld_35;

        
        private static JavaMethod getDeclaredMethodsFld_36;

        
        private static JavaMethod getDeclaredConstructorsFld_37;

        
        private static JavaMethod getDeclaredFieldFld_38;

        
        private static JavaMethod getDeclaredMethodFld_39;

        
        private static JavaMethod getDeclaredConstructorFld_40;

        
        private static JavaMethod getResourceAsStreamFld_41;

        
        private static JavaMethod desiredAssertionStatusFld_42;

        
        private static JavaMethod isEnumFld_43;

        
        private static JavaMethod getEnumConstantsFld_44;

        
        private static JavaMethod castFld_45;

        
        private static JavaMethod asSubclassFld_46;

        
        private static JavaMethod getAnnotationFld_47;

        
        private static JavaMethod isAnnotationPresentFld_48;

        
        private static JavaMethod getAnnotationsFld_49;

        
        /// <summary>
        /// Last binding in the list; the static constructor fills all fifty-one before any instance
        /// method can run.
        /// </summary>
        private static JavaMethod getDeclaredAnnotationsFld_50;

        
        /// <summary>
        /// Runs once, before the first use of Class. The bindings are built eagerly, so later calls
        /// only look up a field and invoke.
        /// </summary>
        static Class() {
            // Must come first: each JavaMethod below takes _cmj_theClass as its first argument,
            // and that field is still null until this line runs.
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Class", typeof(Class));
            forNameFld_0 = new JavaMethod(_cmj_theClass, typeof(Class), "forName", "(Ljava/lang/String;)Ljava/lang/Class;", true, true);
            newInstanceFld_1 = new JavaMethod(_cmj_theClass, typeof(object), "newInstance", "()Ljava/lang/Object;", false, false);
            isInstanceFld_2 = new JavaMethod(_cmj_theClass, typeof(bool), "isInstance", "(Ljava/lang/Object;)Z", false, false);
            isAssignableFromFld_3 = new JavaMethod(_cmj_theClass, typeof(bool), "isAssignableFrom", "(Ljava/lang/Class;)Z", false, false);
            isInterfaceFld_4 = new JavaMethod(_cmj_theClass, typeof(bool), "isInterface", "()Z", false, false);
            isArrayFld_5 = new JavaMethod(_cmj_theClass, typeof(bool), "isArray", "()Z", false, false);
            isPrimitiveFld_6 = new JavaMethod(_cmj_theClass, typeof(bool), "isPrimitive", "()Z", false, false);
            isAnnotationFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "isAnnotation", "()Z", false, false);
            isSyntheticFld_8 = new JavaMethod(_cmj_theClass, typeof(bool), "isSynthetic", "()Z", false, false);
            getNameFld_9 = new JavaMethod(_cmj_theClass, typeof(string), "getName", "()Ljava/lang/String;", false, false);
            // Java array results such as [Ljava/lang/reflect/TypeVariable; map to dedicated array
            // proxy types like TypeVariableArray, not to .NET arrays.
            getTypeParametersFld_10 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.TypeVariableArray), "getTypeParameters", "()[Ljava/lang/reflect/TypeVariable;", false, false);
            getSuperclassFld_11 = new JavaMethod(_cmj_theClass, typeof(Class), "getSuperclass", "()Ljava/lang/Class;", false, false);
            getGenericSuperclassFld_12 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Type), "getGenericSuperclass", "()Ljava/lang/reflect/Type;", false, false);
            getInterfacesFld_13 = new JavaMethod(_cmj_theClass, typeof(ClassArray), "getInterfaces", "()[Ljava/lang/Class;", false, false);
            getGenericInterfacesFld_14 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.TypeArray), "getGenericInterfaces", "()[Ljava/lang/reflect/Type;", false, false);
            getComponentTypeFld_15 = new JavaMethod(_cmj_theClass, typeof(Class), "getComponentType", "()Ljava/lang/Class;", false, false);
            getModifiersFld_16 = new JavaMethod(_cmj_theClass, typeof(int), "getModifiers", "()I", false, false);
            getSignersFld_17 = new JavaMethod(_cmj_theClass, typeof(ObjectArray), "getSigners", "()[Ljava/lang/Object;", false, false);
            getEnclosingMethodFld_18 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Method), "getEnclosingMethod", "()Ljava/lang/reflect/Method;", false, false);
            getEnclosingConstructorFld_19 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Constructor), "getEnclosingConstructor", "()Ljava/lang/reflect/Constructor;", false, false);
            getDeclaringClassFld_20 = new JavaMethod(_cmj_theClass, typeof(Class), "getDeclaringClass", "()Ljava/lang/Class;", false, false);
            getEnclosingClassFld_21 = new JavaMethod(_cmj_theClass, typeof(Class), "getEnclosingClass", "()Ljava/lang/Class;", false, false);
            getSimpleNameFld_22 = new JavaMethod(_cmj_theClass, typeof(string), "getSimpleName", "()Ljava/lang/String;", false, false);
            getCanonicalNameFld_23 = new JavaMethod(_cmj_theClass, typeof(string), "getCanonicalName", "()Ljava/lang/String;", false, false);
            isAnonymousClassFld_24 = new JavaMethod(_cmj_theClass, typeof(bool), "isAnonymousClass", "()Z", false, false);
            isLocalClassFld_25 = new JavaMethod(_cmj_theClass, typeof(bool), "isLocalClass", "()Z", false, false);
            isMemberClassFld_26 = new JavaMethod(_cmj_theClass, typeof(bool), "isMemberClass", "()Z", false, false);
            getClassesFld_27 = new JavaMethod(_cmj_theClass, typeof(ClassArray), "getClasses", "()[Ljava/lang/Class;", false, false);
            getFieldsFld_28 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.FieldArray), "getFields", "()[Ljava/lang/reflect/Field;", false, false);
            getMethodsFld_29 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.MethodArray), "getMethods", "()[Ljava/lang/reflect/Method;", false, false);
            getConstructorsFld_30 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.ConstructorArray), "getConstructors", "()[Ljava/lang/reflect/Constructor;", false, false);
            getFieldFld_31 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Field), "getField", "(Ljava/lang/String;)Ljava/lang/reflect/Field;", false, false);
            // Java's varargs parameter shows up in the descriptor as a plain Class array, which is
            // why the public getMethod takes one ClassArray for all parameter types.
            getMethodFld_32 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Method), "getMethod", "(Ljava/lang/String;[Ljava/lang/Class;)Ljava/lang/reflect/Method;", false, false);
            getConstructorFld_33 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Constructor), "getConstructor", "([Ljava/lang/Class;)Ljava/lang/reflect/Constructor;", false, false);
            getDeclaredClassesFld_34 = new JavaMethod(_cmj_theClass, typeof(ClassArray), "getDeclaredClasses", "()[Ljava/lang/Class;", false, false);
            getDeclaredFieldsFld_35 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.FieldArray), "getDeclaredFields", "()[Ljava/lang/reflect/Field;", false, false);
            getDeclaredMethodsFld_36 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.MethodArray), "getDeclaredMethods", "()[Ljava/lang/reflect/Method;", false, false);
            getDeclaredConstructorsFld_37 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.ConstructorArray), "getDeclaredConstructors", "()[Ljava/lang/reflect/Constructor;", false, false);
            getDeclaredFieldFld_38 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Field), "getDeclaredField", "(Ljava/lang/String;)Ljava/lang/reflect/Field;", false, false);
            getDeclaredMethodFld_39 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Method), "getDeclaredMethod", "(Ljava/lang/String;[Ljava/lang/Class;)Ljava/lang/reflect/Method;", false, false);
            getDeclaredConstructorFld_40 = new JavaMethod(_cmj_theClass, typeof(java.lang.reflect.Constructor), "getDeclaredConstructor", "([Ljava/lang/Class;)Ljava/lang/reflect/Constructor;", false, false);
            getResourceAsStreamFld_41 = new JavaMethod(_cmj_theClass, typeof(java.io.InputStream), "getResourceAsStream", "(Ljava/lang/String;)Ljava/io/InputStream;", false, false);
            desiredAssertionStatusFld_42 = new JavaMethod(_cmj_theClass, typeof(bool), "desiredAssertionStatus", "()Z", false, false);
            isEnumFld_43 = new JavaMethod(_cmj_theClass, typeof(bool), "isEnum", "()Z", false, false);
            getEnumConstantsFld_44 = new JavaMethod(_cmj_theClass, typeof(ObjectArray), "getEnumConstants", "()[Ljava/lang/Object;", false, false);
            // The descriptor returns Object because the generic return type of Java's cast is
            // erased, so the .NET wrapper can only hand back object.
            castFld_45 = new JavaMethod(_cmj_theClass, typeof(object), "cast", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            asSubclassFld_46 = new JavaMethod(_cmj_theClass, typeof(Class), "asSubclass", "(Ljava/lang/Class;)Ljava/lang/Class;", false, false);
            getAnnotationFld_47 = new JavaMethod(_cmj_theClass, typeof(java.lang.annotation.Annotation), "getAnnotation", "(Ljava/lang/Class;)Ljava/lang/annotation/Annotation;", false, false);
            isAnnotationPresentFld_48 = new JavaMethod(_cmj_theClass, typeof(bool), "isAnnotationPresent", "(Ljava/lang/Class;)Z", false, false);
            getAnnotationsFld_49 = new JavaMethod(_cmj_theClass, typeof(java.lang.annotation.AnnotationArray), "getAnnotations", "()[Ljava/lang/annotation/Annotation;", false, false);
            getDeclaredAnnotationsFld_50 = new JavaMethod(_cmj_theClass, typeof(java.lang.annotation.AnnotationArray), "getDeclaredAnnotations", "()[Ljava/lang/annotation/Annotation;", false, false);
        }
        
        /// <summary>
        /// Wraps an existing Java reference and passes it to the Object base. The raw-handle
        /// branches below create their results through this kind of constructor, each time with a
        /// fresh JNIHandle.
        /// </summary>
        public Class(JNIHandle jobj) : 
                base(jobj) {
        }
        
        
        /// <summary>
        /// Builds the Class from NativeInterface.FindClass directly rather than through a
        /// JavaMethod call.
        /// </summary>
        public static Class forName(string className) {
            // Unlike the object-returning members below, the handle is not tested for zero here,
            // so whatever FindClass returns is wrapped as it is.
            return new Class(new JNIHandle(NativeInterface.FindClass(className)));
        }
        
        /// <summary>
        /// Uses the typed CallObject overload with typeof(object) and no argument block, because
        /// Java's newInstance takes no parameters; the caller has to cast the result to the proxy
        /// type it expects.
        /// </summary>
        public object newInstance() {
            return newInstanceFld_1.CallObject(this, typeof(object), false);
        }
        
        /// <summary>
        /// The argument pattern used by every method with parameters: the jvalue array has one slot
        /// per parameter in the descriptor, Add fills the slots in order, and the using block
        /// disposes the arguments. Because the return sits inside using, the call finishes before
        /// Dispose runs.
        /// </summary>
        public bool isInstance(object obj) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(obj)) {
                return isInstanceFld_2.CallBool(this, _cmj_jargs);
            }
        }
        
        /// <summary>
        /// The test runs from this class toward cls: it is true when cls is this class or a subtype
        /// of it. For example, Number's Class given Integer's Class yields true, and the reverse
        /// yields false.
        /// </summary>
        public bool isAssignableFrom(Class cls) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(cls)) {
                return isAssignableFromFld_3.CallBool(this, _cmj_jargs);
            }
        }
        
        /// <summary>
        /// Boolean queries without parameters need no argument block, so the call takes only the
        /// receiver.
        /// </summary>
        public bool isInterface() {
            return isInterfaceFld_4.CallBool(this);
        }
        
        public bool isArray() {
            return isArrayFld_5.CallBool(this);
        }
        
        /// <summary>
        /// In Java this is true only for the Class objects of the eight primitive types and void,
        /// never for wrapper classes such as Integer.
        /// </summary>
        public bool isPrimitive() {
            return isPrimitiveFld_6.CallBool(this);
        }
        
        public bool isAnnotation() {
            return isAnnotationFld_7.CallBool(this);
        }
        
        public bool isSynthetic() {
            return isSyntheticFld_8.CallBool(this);
        }
        
        /// <summary>
        /// Java returns the binary name, for example java.lang.String, or [Ljava.lang.String; for a
        /// String array, and uses $ for nested classes.
        /// </summary>
        public string getName() {
            return getNameFld_9.CallString(this);
        }
        
        /// <summary>
        /// Shows the result-handling pattern that the other object-returning methods repeat, with
        /// only the proxy type changed.
        /// </summary>
        public java.lang.reflect.TypeVariableArray getTypeParameters() {
            // For a leaf return type this branch treats the result of the one-argument CallObject
            // as a handle boxed in a long. The unboxing cast throws InvalidCastException if it
            // holds anything else.
            if (getTypeParametersFld_10.IsLeafType) {
                long _cmj_handle = (long) getTypeParametersFld_10.CallObject(this);
                // A zero handle stands for Java null and becomes C# null. Any other value gets a
                // new proxy, so two calls for the same Java object return two distinct .NET
                // objects, and reference equality on them tells nothing.
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.TypeVariableArray(new JNIHandle(_cmj_handle)));
            }
            else {
                // Otherwise the bridge is given the expected proxy type, and the cast only narrows
                // what it returns; a result of another type would make the cast throw.
                return ((java.lang.reflect.TypeVariableArray) getTypeParametersFld_10.CallObject(this, typeof(java.lang.reflect.TypeVariableArray), false));
            }
        }
        
        /// <summary>
        /// Java returns null for Object, for interfaces, for primitives and for void, so the
        /// zero-handle path is a normal result here. Walking from String gives Object and then
        /// null.
        /// </summary>
        public Class getSuperclass() {
            if (getSuperclassFld_11.IsLeafType) {
                long _cmj_handle = (long) getSuperclassFld_11.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new Class(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((Class) getSuperclassFld_11.CallObject(this, typeof(Class), false));
            }
        }
        
        /// <summary>
        /// No IsLeafType test here: java.lang.reflect.Type is an interface (Class lists it beside
        /// its base Object), so there is no concrete wrapper to build from a raw handle, and the
        /// typed call path is always used.
        /// </summary>
        public java.lang.reflect.Type getGenericSuperclass() {
            return ((java.lang.reflect.Type) getGenericSuperclassFld_12.CallObject(this, typeof(java.lang.reflect.Type), false));
        }
        
        /// <summary>
        /// Java returns the directly implemented interfaces in declaration order. It returns an
        /// empty array, not null, when there are none.
        /// </summary>
        public ClassArray getInterfaces() {
            if (getInterfacesFld_13.IsLeafType) {
                long _cmj_handle = (long) getInterfacesFld_13.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new ClassArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((ClassArray) getInterfacesFld_13.CallObject(this, typeof(ClassArray), false));
            }
        }
        
        /// <summary>
        /// Same shape as getInterfaces, but the elements can be parameterized types that keep their
        /// type arguments, not just plain classes.
        /// </summary>
        public java.lang.reflect.TypeArray getGenericInterfaces() {
            if (getGenericInterfacesFld_14.IsLeafType) {
                long _cmj_handle = (long) getGenericInterfacesFld_14.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.TypeArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.TypeArray) getGenericInterfacesFld_14.CallObject(this, typeof(java.lang.reflect.TypeArray), false));
            }
        }
        
        /// <summary>
        /// Gives the element type of an array class and null for anything else. For example,
        /// int[][] gives int[], and that in turn gives int.
        /// </summary>
        public Class getComponentType() {
            if (getComponentTypeFld_15.IsLeafType) {
                long _cmj_handle = (long) getComponentTypeFld_15.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new Class(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((Class) getComponentTypeFld_15.CallObject(this, typeof(Class), false));
            }
        }
        
        /// <summary>
        /// Returns Java's modifier bit set. For example, a public final class gives 0x0001 | 0x0010
        /// = 17, and a public interface also carries the interface bit 0x0200 and the abstract bit
        /// 0x0400, giving 1537.
        /// </summary>
        public int getModifiers() {
            return getModifiersFld_16.CallInt(this);
        }
        
        /// <summary>
        /// Java gives null when the class has no signers, which reaches the caller as null through
        /// the zero-handle path.
        /// </summary>
        public ObjectArray getSigners() {
            if (getSignersFld_17.IsLeafType) {
                long _cmj_handle = (long) getSignersFld_17.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new ObjectArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((ObjectArray) getSignersFld_17.CallObject(this, typeof(ObjectArray), false));
            }
        }
        
        /// <summary>
        /// Non-null only for a local or anonymous class declared inside a method. A class declared
        /// inside a constructor reports through getEnclosingConstructor instead.
        /// </summary>
        public java.lang.reflect.Method getEnclosingMethod() {
            if (getEnclosingMethodFld_18.IsLeafType) {
                long _cmj_handle = (long) getEnclosingMethodFld_18.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.Method(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.Method) getEnclosingMethodFld_18.CallObject(this, typeof(java.lang.reflect.Method), false));
            }
        }
        
        public java.lang.reflect.Constructor getEnclosingConstructor() {
            if (getEnclosingConstructorFld_19.IsLeafType) {
                long _cmj_handle = (long) getEnclosingConstructorFld_19.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.Constructor(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.Constructor) getEnclosingConstructorFld_19.CallObject(this, typeof(java.lang.reflect.Constructor), false));
            }
        }
        
        /// <summary>
        /// Non-null only for member classes. Local and anonymous classes have no declaring class
        /// but do have an enclosing class, which is what getEnclosingClass below returns.
        /// </summary>
        public Class getDeclaringClass() {
            if (getDeclaringClassFld_20.IsLeafType) {
                long _cmj_handle = (long) getDeclaringClassFld_20.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new Class(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((Class) getDeclaringClassFld_20.CallObject(this, typeof(Class), false));
            }
        }
        
        public Class getEnclosingClass() {
            if (getEnclosingClassFld_21.IsLeafType) {
                long _cmj_handle = (long) getEnclosingClassFld_21.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new Class(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((Class) getEnclosingClassFld_21.CallObject(this, typeof(Class), false));
            }
        }
        
        /// <summary>
        /// Drops the package and any outer class names, so a String array gives String[].
        /// </summary>
        public string getSimpleName() {
            return getSimpleNameFld_22.CallString(this);
        }
        
        /// <summary>
        /// Uses dots for nesting, so the member type that getName reports as java.util.Map$Entry
        /// comes out as java.util.Map.Entry. Java gives null for local and anonymous classes and
        /// for arrays of them.
        /// </summary>
        public string getCanonicalName() {
            return getCanonicalNameFld_23.CallString(this);
        }
        
        /// <summary>
        /// At most one of isAnonymousClass, isLocalClass and isMemberClass is true for a given
        /// class; a top-level class answers false to all three.
        /// </summary>
        public bool isAnonymousClass() {
            return isAnonymousClassFld_24.CallBool(this);
        }
        
        public bool isLocalClass() {
            return isLocalClassFld_25.CallBool(this);
        }
        
        public bool isMemberClass() {
            return isMemberClassFld_26.CallBool(this);
        }
        
        /// <summary>
        /// Public member classes and interfaces, including inherited ones. getDeclaredClasses below
        /// instead covers every access level but only those declared directly in this class.
        /// </summary>
        public ClassArray getClasses() {
            if (getClassesFld_27.IsLeafType) {
                long _cmj_handle = (long) getClassesFld_27.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new ClassArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((ClassArray) getClassesFld_27.CallObject(this, typeof(ClassArray), false));
            }
        }
        
        /// <summary>
        /// Public fields only, including those inherited from superclasses and interfaces. The
        /// getDeclared variants further down drop inherited members but include private, protected
        /// and package-private ones.
        /// </summary>
        public java.lang.reflect.FieldArray getFields() {
            if (getFieldsFld_28.IsLeafType) {
                long _cmj_handle = (long) getFieldsFld_28.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.FieldArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.FieldArray) getFieldsFld_28.CallObject(this, typeof(java.lang.reflect.FieldArray), false));
            }
        }
        
        public java.lang.reflect.MethodArray getMethods() {
            if (getMethodsFld_29.IsLeafType) {
                long _cmj_handle = (long) getMethodsFld_29.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.MethodArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.MethodArray) getMethodsFld_29.CallObject(this, typeof(java.lang.reflect.MethodArray), false));
            }
        }
        
        public java.lang.reflect.ConstructorArray getConstructors() {
            if (getConstructorsFld_30.IsLeafType) {
                long _cmj_handle = (long) getConstructorsFld_30.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.ConstructorArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.ConstructorArray) getConstructorsFld_30.CallObject(this, typeof(java.lang.reflect.ConstructorArray), false));
            }
        }
        
        /// <summary>
        /// Java reports an unknown or non-public name by throwing NoSuchFieldException rather than
        /// returning null.
        /// </summary>
        public java.lang.reflect.Field getField(string name) {
            jvalue[] _cmj_args = new jvalue[1];
            // Both branches run inside the using block, so the packed argument stays alive for
            // whichever call is taken.
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(name)) {
                if (getFieldFld_31.IsLeafType) {
                    long _cmj_handle = (long) getFieldFld_31.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.lang.reflect.Field(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.lang.reflect.Field) getFieldFld_31.CallObject(this, typeof(java.lang.reflect.Field), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// parameterTypes must list the exact formal parameter types in order. For example, looking
        /// up String.substring(int, int) needs a two-element array holding int's Class twice; an
        /// array of Integer's Class would not match.
        /// </summary>
        public java.lang.reflect.Method getMethod(string name, ClassArray parameterTypes) {
            jvalue[] _cmj_args = new jvalue[2];
            // The Add order has to follow the descriptor (String first, then the Class array), and
            // the two Adds fill the two slots of the jvalue array sized to 2 above.
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(name).Add(parameterTypes)) {
                if (getMethodFld_32.IsLeafType) {
                    long _cmj_handle = (long) getMethodFld_32.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.lang.reflect.Method(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.lang.reflect.Method) getMethodFld_32.CallObject(this, typeof(java.lang.reflect.Method), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// Same lookup as getMethod without a name, so the argument block has a single slot; only
        /// public constructors match.
        /// </summary>
        public java.lang.reflect.Constructor getConstructor(ClassArray parameterTypes) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(parameterTypes)) {
                if (getConstructorFld_33.IsLeafType) {
                    long _cmj_handle = (long) getConstructorFld_33.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.lang.reflect.Constructor(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.lang.reflect.Constructor) getConstructorFld_33.CallObject(this, typeof(java.lang.reflect.Constructor), false, _cmj_jargs));
                }
            }
        }
        
        public ClassArray getDeclaredClasses() {
            if (getDeclaredClassesFld_34.IsLeafType) {
                long _cmj_handle = (long) getDeclaredClassesFld_34.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new ClassArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((ClassArray) getDeclaredClassesFld_34.CallObject(this, typeof(ClassArray), false));
            }
        }
        
        public java.lang.reflect.FieldArray getDeclaredFields() {
            if (getDeclaredFieldsFld_35.IsLeafType) {
                long _cmj_handle = (long) getDeclaredFieldsFld_35.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.FieldArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.FieldArray) getDeclaredFieldsFld_35.CallObject(this, typeof(java.lang.reflect.FieldArray), false));
            }
        }
        
        public java.lang.reflect.MethodArray getDeclaredMethods() {
            if (getDeclaredMethodsFld_36.IsLeafType) {
                long _cmj_handle = (long) getDeclaredMethodsFld_36.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.MethodArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.MethodArray) getDeclaredMethodsFld_36.CallObject(this, typeof(java.lang.reflect.MethodArray), false));
            }
        }
        
        /// <summary>
        /// Includes non-public constructors. Only constructors of this class are listed, since Java
        /// constructors are never inherited.
        /// </summary>
        public java.lang.reflect.ConstructorArray getDeclaredConstructors() {
            if (getDeclaredConstructorsFld_37.IsLeafType) {
                long _cmj_handle = (long) getDeclaredConstructorsFld_37.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.reflect.ConstructorArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.reflect.ConstructorArray) getDeclaredConstructorsFld_37.CallObject(this, typeof(java.lang.reflect.ConstructorArray), false));
            }
        }
        
        /// <summary>
        /// Finds any declared field whatever its access, but not an inherited one; a field from a
        /// superclass has to be looked up on that superclass's Class.
        /// </summary>
        public java.lang.reflect.Field getDeclaredField(string name) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(name)) {
                if (getDeclaredFieldFld_38.IsLeafType) {
                    long _cmj_handle = (long) getDeclaredFieldFld_38.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.lang.reflect.Field(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.lang.reflect.Field) getDeclaredFieldFld_38.CallObject(this, typeof(java.lang.reflect.Field), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// Takes two arguments, like getMethod, packed in the same order; it matches methods of any
        /// access declared in this class but none inherited.
        /// </summary>
        public java.lang.reflect.Method getDeclaredMethod(string name, ClassArray parameterTypes) {
            jvalue[] _cmj_args = new jvalue[2];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(name).Add(parameterTypes)) {
                if (getDeclaredMethodFld_39.IsLeafType) {
                    long _cmj_handle = (long) getDeclaredMethodFld_39.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.lang.reflect.Method(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.lang.reflect.Method) getDeclaredMethodFld_39.CallObject(this, typeof(java.lang.reflect.Method), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// Parameter matching follows getConstructor, but private and protected constructors are
        /// found too.
        /// </summary>
        public java.lang.reflect.Constructor getDeclaredConstructor(ClassArray parameterTypes) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(parameterTypes)) {
                if (getDeclaredConstructorFld_40.IsLeafType) {
                    long _cmj_handle = (long) getDeclaredConstructorFld_40.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.lang.reflect.Constructor(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.lang.reflect.Constructor) getDeclaredConstructorFld_40.CallObject(this, typeof(java.lang.reflect.Constructor), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// Java resolves a relative name against this class's package and treats a leading slash as
        /// absolute. A missing resource gives null, which comes back through the zero-handle path
        /// as null rather than as an exception.
        /// </summary>
        public java.io.InputStream getResourceAsStream(string name) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(name)) {
                if (getResourceAsStreamFld_41.IsLeafType) {
                    long _cmj_handle = (long) getResourceAsStreamFld_41.CallObject(this, _cmj_jargs);
                    // The declared return type is InputStream, but the raw handle is wrapped in
                    // the nested InputStreamImpl, not in InputStream itself.
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new java.io.InputStream.InputStreamImpl(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((java.io.InputStream) getResourceAsStreamFld_41.CallObject(this, typeof(java.io.InputStream), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// Reports the assertion setting Java would give this class if it were initialized now;
        /// changes made after the class is initialized do not affect a class that is already
        /// running.
        /// </summary>
        public bool desiredAssertionStatus() {
            return desiredAssertionStatusFld_42.CallBool(this);
        }
        
        public bool isEnum() {
            return isEnumFld_43.CallBool(this);
        }
        
        /// <summary>
        /// Java gives the constants in declaration order, and null when this class is not an enum
        /// type.
        /// </summary>
        public ObjectArray getEnumConstants() {
            if (getEnumConstantsFld_44.IsLeafType) {
                long _cmj_handle = (long) getEnumConstantsFld_44.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new ObjectArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((ObjectArray) getEnumConstantsFld_44.CallObject(this, typeof(ObjectArray), false));
            }
        }
        
        /// <summary>
        /// Java returns obj unchanged when it is null or an instance of this class, and throws
        /// ClassCastException otherwise. No conversion takes place.
        /// </summary>
        public object cast(object obj) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(obj)) {
                return castFld_45.CallObject(this, typeof(object), false, _cmj_jargs);
            }
        }
        
        /// <summary>
        /// On success Java returns this same Class object, just retyped; if the class is not
        /// assignable to clazz it throws ClassCastException rather than returning null.
        /// </summary>
        public Class asSubclass(Class clazz) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(clazz)) {
                if (asSubclassFld_46.IsLeafType) {
                    long _cmj_handle = (long) asSubclassFld_46.CallObject(this, _cmj_jargs);
                    return ((_cmj_handle == 0) 
                                ? null 
                                : new Class(new JNIHandle(_cmj_handle)));
                }
                else {
                    return ((Class) asSubclassFld_46.CallObject(this, typeof(Class), false, _cmj_jargs));
                }
            }
        }
        
        /// <summary>
        /// Always takes the typed call path, with no raw-handle branch. Java returns null when the
        /// annotation is absent.
        /// </summary>
        public java.lang.annotation.Annotation getAnnotation(Class annotationClass) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(annotationClass)) {
                return ((java.lang.annotation.Annotation) getAnnotationFld_47.CallObject(this, typeof(java.lang.annotation.Annotation), false, _cmj_jargs));
            }
        }
        
        /// <summary>
        /// Equivalent to testing getAnnotation for a non-null result, but without bringing an
        /// annotation proxy across the bridge.
        /// </summary>
        public bool isAnnotationPresent(Class annotationClass) {
            jvalue[] _cmj_args = new jvalue[1];
            using (JavaMethodArguments _cmj_jargs = new JavaMethodArguments(_cmj_args).Add(annotationClass)) {
                return isAnnotationPresentFld_48.CallBool(this, _cmj_jargs);
            }
        }
        
        public java.lang.annotation.AnnotationArray getAnnotations() {
            if (getAnnotationsFld_49.IsLeafType) {
                long _cmj_handle = (long) getAnnotationsFld_49.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.annotation.AnnotationArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.annotation.AnnotationArray) getAnnotationsFld_49.CallObject(this, typeof(java.lang.annotation.AnnotationArray), false));
            }
        }
        
        public java.lang.annotation.AnnotationArray getDeclaredAnnotations() {
            if (getDeclaredAnnotationsFld_50.IsLeafType) {
                long _cmj_handle = (long) getDeclaredAnnotationsFld_50.CallObject(this);
                return ((_cmj_handle == 0) 
                            ? null 
                            : new java.lang.annotation.AnnotationArray(new JNIHandle(_cmj_handle)));
            }
            else {
                return ((java.lang.annotation.AnnotationArray) getDeclaredAnnotationsFld_50.CallObject(this, typeof(java.lang.annotation.AnnotationArray), false));
            }
        }
    }
}
