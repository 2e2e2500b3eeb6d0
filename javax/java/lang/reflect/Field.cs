/*
 * Exposes a Java reflection field object to .NET: each public method forwards to the Java method
 * of the same purpose on the wrapped object through the bridge, either reading or writing the
 * field's value on a target object or returning facts about the field itself. The static
 * constructor registers the Java class once and builds one cached JavaMethod handle per Java
 * method, each bound by name and JNI signature. The instance methods only use those shared
 * handles. Calls with arguments pack them into a jvalue array in signature order, call through the
 * handle and dispose the argument wrapper afterwards.
 */
using System;
using System.Runtime.InteropServices;
using System.Reflection;      // needed for proxy registration
using Codemesh.JuggerNET;     // needed for .NET attributes
using java.lang.annotation;

namespace java.lang.reflect {

    /// <summary>
    /// The proxy attribute names the same Java class that the static constructor registers, in
    /// dotted rather than slash form.
    /// </summary>
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [GuidAttribute("72331f6e-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(
         CodegenVersion="3.3.13.2612",
         IsLeafType=true,
         JavaName="java.lang.reflect.Field"
    )]
    public sealed class Field : AccessibleObject, Member {

        #region Constructors

        /// <summary>
        /// Direct wrap constructor.
        /// </summary>
        public Field(JNIHandle jobj) : base (jobj)
        {}

        #endregion

        #region Methods

        /// <summary>
        /// Returns null when Java gives back a null reference. In the leaf branch the raw result is
        /// converted through IntPtr to a long handle, where zero stands for Java null, and any
        /// other value is wrapped in a new Class proxy. Otherwise the bridge is asked for a result
        /// of type Class and builds the proxy itself.
        /// </summary>
        public java.lang.Class getDeclaringClass() {
            if (getDeclaringClassFld_0.IsLeafType) {
                long localRet = (long)(IntPtr)getDeclaringClassFld_0.CallObject(this);
                return (localRet == 0) ? null : new global::java.lang.Class(new JNIHandle(localRet));
            } else return (Class)getDeclaringClassFld_0.CallObject(this, typeof(Class));
        }

        /// <summary>
        /// The no-argument calls pass this proxy as the Java receiver and return the converted
        /// string or primitive directly, with no argument array.
        /// </summary>
        public string getName() {
            return getNameFld_1.CallString(this);
        }

        public int getModifiers() {
            return getModifiersFld_2.CallInt(this);
        }

        public bool isEnumConstant() {
            return isEnumConstantFld_3.CallBool(this);
        }

        public bool isSynthetic() {
            return isSyntheticFld_4.CallBool(this);
        }

        /// <summary>
        /// Binds the Java getType method. A public GetType() here would hide System.Object.GetType,
        /// so the .NET name differs. Null results are handled as in getDeclaringClass.
        /// </summary>
        public java.lang.Class GetType_Java() {
            if (GetType_JavaFld_5.IsLeafType) {
                long localRet = (long)(IntPtr)GetType_JavaFld_5.CallObject(this);
                return (localRet == 0) ? null : new global::java.lang.Class(new JNIHandle(localRet));
            } else return (Class)GetType_JavaFld_5.CallObject(this, typeof(Class));
        }

        /// <summary>
        /// Has no leaf branch: the result always goes through the typed CallObject overload, with
        /// the Type interface as the requested result type.
        /// </summary>
        public java.lang.reflect.Type getGenericType() {
            return (Type)getGenericTypeFld_6.CallObject(this, typeof(global::java.lang.reflect.Type));
        }

        public string toGenericString() {
            return toGenericStringFld_7.CallString(this);
        }

        public object get(object obj) {
            // Sized to the single parameter of the signature
            // (Ljava/lang/Object;)Ljava/lang/Object;, which the Add call below fills.
            jvalue[] args = new jvalue[1];
            // The using block disposes the argument wrapper whether the call returns or throws.
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                // Returns whatever object the bridge produces for the requested type object,
                // without a further cast.
                return getFld_8.CallObject(this, typeof(object), false, jargs);
            }
        }

        public bool getBoolean(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getBooleanFld_9.CallBool(this, jargs);
            }
        }

        public byte getByte(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getByteFld_10.CallByte(this, jargs);
            }
        }

        public char getChar(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getCharFld_11.CallChar(this, jargs);
            }
        }

        public short getShort(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getShortFld_12.CallShort(this, jargs);
            }
        }

        public int getInt(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getIntFld_13.CallInt(this, jargs);
            }
        }

        public long getLong(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getLongFld_14.CallLong(this, jargs);
            }
        }

        public float getFloat(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getFloatFld_15.CallFloat(this, jargs);
            }
        }

        public double getDouble(object obj) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                  ) {
                return getDoubleFld_16.CallDouble(this, jargs);
            }
        }

        /// <summary>
        /// Setters take two arguments, the target object and then the value. The Add calls must
        /// keep that order because it matches the parameters of the JNI signature
        /// (Ljava/lang/Object;Ljava/lang/Object;)V. The trailing V means Java returns nothing, so
        /// CallVoid is used.
        /// </summary>
        public void set(object obj, object value) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(value)
                  ) {
                setFld_17.CallVoid(this, jargs);
            }
        }

        /// <summary>
        /// The .NET bool goes into the second slot, matching the Z in (Ljava/lang/Object;Z)V.
        /// </summary>
        public void setBoolean(object obj, bool z) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(z)
                  ) {
                setBooleanFld_18.CallVoid(this, jargs);
            }
        }

        public void setByte(object obj, byte b) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(b)
                  ) {
                setByteFld_19.CallVoid(this, jargs);
            }
        }

        public void setChar(object obj, char c) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(c)
                  ) {
                setCharFld_20.CallVoid(this, jargs);
            }
        }

        public void setShort(object obj, short s) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(s)
                  ) {
                setShortFld_21.CallVoid(this, jargs);
            }
        }

        public void setInt(object obj, int i) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(i)
                  ) {
                setIntFld_22.CallVoid(this, jargs);
            }
        }

        /// <summary>
        /// The long goes into the second jvalue, matching J in (Ljava/lang/Object;J)V. A Java long
        /// is 64 bits like the .NET long, so no range is lost in either direction.
        /// </summary>
        public void setLong(object obj, long l) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(l)
                  ) {
                setLongFld_23.CallVoid(this, jargs);
            }
        }

        public void setFloat(object obj, float f) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(f)
                  ) {
                setFloatFld_24.CallVoid(this, jargs);
            }
        }

        /// <summary>
        /// Same two-slot pattern, with D standing for double in the signature.
        /// </summary>
        public void setDouble(object obj, double d) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(obj)
                                                .Add(d)
                  ) {
                setDoubleFld_25.CallVoid(this, jargs);
            }
        }

        #endregion

        #region Class proxy impl

        /// <summary>
        /// Runs once, before the first use of Field, and fills every static handle the methods
        /// above rely on. Any exception thrown here surfaces as a TypeInitializationException and
        /// leaves Field unusable for the rest of the process.
        /// </summary>
        static Field() {
            // Registration has to come first because every JavaMethod below is bound to the
            // returned class. It uses the JNI slash form of the class name.
            _cmj_theClass = JavaClass.RegisterClass("java/lang/reflect/Field", typeof(Field));
            // Each handle pairs a .NET result type with the Java method name and its JNI
            // signature. For example, ()Ljava/lang/Class; means no parameters and a
            // java.lang.Class result.
            getDeclaringClassFld_0 = new JavaMethod(_cmj_theClass, typeof(Class), "getDeclaringClass", "()Ljava/lang/Class;", false, false);
            getNameFld_1 = new JavaMethod(_cmj_theClass, typeof(string), "getName", "()Ljava/lang/String;", false, false);
            getModifiersFld_2 = new JavaMethod(_cmj_theClass, typeof(int), "getModifiers", "()I", false, false);
            isEnumConstantFld_3 = new JavaMethod(_cmj_theClass, typeof(bool), "isEnumConstant", "()Z", false, false);
            isSyntheticFld_4 = new JavaMethod(_cmj_theClass, typeof(bool), "isSynthetic", "()Z", false, false);
            // The Java name stays getType even though the field and the wrapper carry the
            // GetType_Java name.
            GetType_JavaFld_5 = new JavaMethod(_cmj_theClass, typeof(java.lang.Class), "getType", "()Ljava/lang/Class;", false, false);
            getGenericTypeFld_6 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.reflect.Type), "getGenericType", "()Ljava/lang/reflect/Type;", false, false);
            toGenericStringFld_7 = new JavaMethod(_cmj_theClass, typeof(string), "toGenericString", "()Ljava/lang/String;", false, false);
            // One Object parameter and an Object result, so the declared .NET result type is
            // object.
            getFld_8 = new JavaMethod(_cmj_theClass, typeof(object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            getBooleanFld_9 = new JavaMethod(_cmj_theClass, typeof(bool), "getBoolean", "(Ljava/lang/Object;)Z", false, false);
            getByteFld_10 = new JavaMethod(_cmj_theClass, typeof(byte), "getByte", "(Ljava/lang/Object;)B", false, false);
            getCharFld_11 = new JavaMethod(_cmj_theClass, typeof(char), "getChar", "(Ljava/lang/Object;)C", false, false);
            getShortFld_12 = new JavaMethod(_cmj_theClass, typeof(short), "getShort", "(Ljava/lang/Object;)S", false, false);
            getIntFld_13 = new JavaMethod(_cmj_theClass, typeof(int), "getInt", "(Ljava/lang/Object;)I", false, false);
            getLongFld_14 = new JavaMethod(_cmj_theClass, typeof(long), "getLong", "(Ljava/lang/Object;)J", false, false);
            getFloatFld_15 = new JavaMethod(_cmj_theClass, typeof(float), "getFloat", "(Ljava/lang/Object;)F", false, false);
            getDoubleFld_16 = new JavaMethod(_cmj_theClass, typeof(double), "getDouble", "(Ljava/lang/Object;)D", false, false);
            setFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "set", "(Ljava/lang/Object;Ljava/lang/Object;)V", false, false);
            setBooleanFld_18 = new JavaMethod(_cmj_theClass, typeof(void), "setBoolean", "(Ljava/lang/Object;Z)V", false, false);
            setByteFld_19 = new JavaMethod(_cmj_theClass, typeof(void), "setByte", "(Ljava/lang/Object;B)V", false, false);
            setCharFld_20 = new JavaMethod(_cmj_theClass, typeof(void), "setChar", "(Ljava/lang/Object;C)V", false, false);
            setShortFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "setShort", "(Ljava/lang/Object;S)V", false, false);
            setIntFld_22 = new JavaMethod(_cmj_theClass, typeof(void), "setInt", "(Ljava/lang/Object;I)V", false, false);
            setLongFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "setLong", "(Ljava/lang/Object;J)V", false, false);
            setFloatFld_24 = new JavaMethod(_cmj_theClass, typeof(void), "setFloat", "(Ljava/lang/Object;F)V", false, false);
            setDoubleFld_25 = new JavaMethod(_cmj_theClass, typeof(void), "setDouble", "(Ljava/lang/Object;D)V", false, false);
            getAnnotationFld_26 = new JavaMethod(_cmj_theClass, typeof(Annotation), "getAnnotation", "(Ljava/lang/Class;)Ljava/lang/annotation/Annotation;", false, false);
            getDeclaredAnnotationsFld_27 = new JavaMethod(_cmj_theClass, typeof(AnnotationArray), "getDeclaredAnnotations", "()[Ljava/lang/annotation/Annotation;", false, false);
        }

        /// <summary>
        /// Shared by every Field proxy and written only by the static constructor.
        /// </summary>
        private static JavaClass  _cmj_theClass;
        /// <summary>
        /// The numeric suffixes follow the order in which the static constructor creates the
        /// handles.
        /// </summary>
        private static JavaMethod getDeclaringClassFld_0;
        private static JavaMethod getNameFld_1;
        private static JavaMethod getModifiersFld_2;
        private static JavaMethod isEnumConstantFld_3;
        private static JavaMethod isSyntheticFld_4;
        private static JavaMethod GetType_JavaFld_5;
        private static JavaMethod getGenericTypeFld_6;
        private static JavaMethod toGenericStringFld_7;
        private static JavaMethod getFld_8;
        private static JavaMethod getBooleanFld_9;
        private static JavaMethod getByteFld_10;
        private static JavaMethod getCharFld_11;
        private static JavaMethod getShortFld_12;
        private static JavaMethod getIntFld_13;
        private static JavaMethod getLongFld_14;
        private static JavaMethod getFloatFld_15;
        private static JavaMethod getDoubleFld_16;
        private static JavaMethod setFld_17;
        private static JavaMethod setBooleanFld_18;
        private static JavaMethod setByteFld_19;
        private static JavaMethod setCharFld_20;
        private static JavaMethod setShortFld_21;
        private static JavaMethod setIntFld_22;
        private static JavaMethod setLongFld_23;
        private static JavaMethod setFloatFld_24;
        private static JavaMethod setDoubleFld_25;
        private static JavaMethod getAnnotationFld_26;
        private static JavaMethod getDeclaredAnnotationsFld_27;
        #endregion
    }
}
