/*
 * Proxies of Java object arrays (Object[], the reflection arrays and the annotation arrays): each
 * registers its array class and element class, and reads or writes elements by index.
 */
using Codemesh.JuggerNET;

namespace java.lang {
    /// <summary>
    /// Proxy of the Java Object[] class: a one-dimensional array whose elements come back as .NET
    /// object values; the other array proxies below follow the same pattern with another element
    /// type.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/Object;")]
    public sealed class ObjectArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        /// <summary>
        /// The array class registered in the static constructor; From tests candidates against it.
        /// </summary>
        private static JavaClass _cmj_theClass;
        /// <summary>
        /// The element class handed to the base when a new array of a given size is made.
        /// </summary>
        private static JavaClass _cmj_theElementClass;
        /// <summary>
        /// The &lt;arrinit&gt; method that creates a new Java array for the size constructor.
        /// </summary>
        private static JavaMethod _cmj_theCtor;

        /// <summary>
        /// Registers the array class under its JVM descriptor, a [ followed by the element's L...;
        /// form, and the element class under its plain internal name, here mapped to System.Object.
        /// </summary>
        static ObjectArray() {
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/Object;", typeof(ObjectArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(ObjectArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/Object", typeof(object));
        }

        /// <summary>
        /// Creates a new Java array of the given length through the &lt;arrinit&gt; method and the
        /// element class.
        /// </summary>
        public ObjectArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        /// <summary>
        /// Wraps an existing handle without checking its Java type; From is the route that checks.
        /// </summary>
        public ObjectArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// Copies element by element into a new Java array of the same length, so later changes to
        /// the .NET array are not seen by the proxy; an empty array gives a Java array of length
        /// zero, and a null array throws at arr.Length.
        /// </summary>
        public static implicit operator ObjectArray(object[] arr) {
            ObjectArray proxy = new ObjectArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        /// <summary>
        /// Returns a new proxy over the argument's JObjectDuplicate handle only when that Java
        /// object is of this array class; null means a type mismatch.
        /// </summary>
        public static ObjectArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new ObjectArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        /// <summary>
        /// Used by the indexer getter to convert each fetched element.
        /// </summary>
        public override global::System.Type ElementType { get { return typeof(object); } }

        /// <summary>
        /// Hides the base indexer to return typed elements; the setter's KeepAlive calls keep this
        /// proxy and the value from being collected before SetElement has finished.
        /// </summary>
        public new object this[int index] {
            get { return (object)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }
}

namespace java.lang.reflect {
    /// <summary>
    /// Proxy of the Java Type[] class; elements are returned as java.lang.reflect.Type.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/reflect/Type;")]
    public sealed class TypeArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static TypeArray() {
            // The array descriptor wraps the element's internal name in [L and ;, so
            // java/lang/reflect/Type becomes [Ljava/lang/reflect/Type;.
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/reflect/Type;", typeof(TypeArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(TypeArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/reflect/Type", typeof(java.lang.reflect.Type));
        }

        public TypeArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        public TypeArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// A Type[] of length 3 becomes a new Java array of length 3 with the same elements at
        /// indexes 0 to 2.
        /// </summary>
        public static implicit operator TypeArray(java.lang.reflect.Type[] arr) {
            TypeArray proxy = new TypeArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        /// <summary>
        /// Null unless the Java object is of this array class.
        /// </summary>
        public static TypeArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new TypeArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        public override global::System.Type ElementType { get { return typeof(java.lang.reflect.Type); } }

        public new java.lang.reflect.Type this[int index] {
            // The element is fetched as ElementType and cast to the Type interface.
            get { return (java.lang.reflect.Type)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }

    /// <summary>
    /// Proxy of the Java TypeVariable[] class, built the same way as TypeArray but with
    /// TypeVariable elements.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/reflect/TypeVariable;")]
    public sealed class TypeVariableArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static TypeVariableArray() {
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/reflect/TypeVariable;", typeof(TypeVariableArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(TypeVariableArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/reflect/TypeVariable", typeof(java.lang.reflect.TypeVariable));
        }

        /// <summary>
        /// Makes a new Java array of the given size whose element class is TypeVariable.
        /// </summary>
        public TypeVariableArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        /// <summary>
        /// No type check is made here; use From when the handle's type is not known.
        /// </summary>
        public TypeVariableArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// Element-wise copy into a new Java array; a null .NET array throws before any Java call
        /// is made.
        /// </summary>
        public static implicit operator TypeVariableArray(java.lang.reflect.TypeVariable[] arr) {
            TypeVariableArray proxy = new TypeVariableArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        public static TypeVariableArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new TypeVariableArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        public override global::System.Type ElementType { get { return typeof(java.lang.reflect.TypeVariable); } }

        public new java.lang.reflect.TypeVariable this[int index] {
            // The getter converts by ElementType; the setter keeps this proxy and the value alive
            // until the Java store is done.
            get { return (java.lang.reflect.TypeVariable)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }

    /// <summary>
    /// Proxy of the Java Method[] class with Method elements.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/reflect/Method;")]
    public sealed class MethodArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static MethodArray() {
            // The array and element classes are registered once, before the first use of this
            // type.
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/reflect/Method;", typeof(MethodArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(MethodArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/reflect/Method", typeof(java.lang.reflect.Method));
        }

        /// <summary>
        /// The length is fixed at creation, as with any Java array.
        /// </summary>
        public MethodArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        public MethodArray(JNIHandle jobject) : base(jobject) {}

        public static implicit operator MethodArray(java.lang.reflect.Method[] arr) {
            MethodArray proxy = new MethodArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        /// <summary>
        /// When IsTypeOf rejects the handle, From returns null instead of throwing.
        /// </summary>
        public static MethodArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new MethodArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        /// <summary>
        /// Rank 1 together with Method as element type describes a one-dimensional Method array.
        /// </summary>
        public override global::System.Type ElementType { get { return typeof(java.lang.reflect.Method); } }

        public new java.lang.reflect.Method this[int index] {
            // The cast to Method relies on GetElement returning an object of ElementType.
            get { return (java.lang.reflect.Method)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }

    /// <summary>
    /// Proxy of the Java Field[] class with Field elements.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/reflect/Field;")]
    public sealed class FieldArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static FieldArray() {
            // The array descriptor [Ljava/lang/reflect/Field; is the name against which From's
            // type test checks.
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/reflect/Field;", typeof(FieldArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(FieldArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/reflect/Field", typeof(java.lang.reflect.Field));
        }

        public FieldArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        public FieldArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// Copies in index order, so field i of the .NET array becomes element i of the Java array.
        /// </summary>
        public static implicit operator FieldArray(java.lang.reflect.Field[] arr) {
            FieldArray proxy = new FieldArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        /// <summary>
        /// Checks the Java type before wrapping, unlike the JNIHandle constructor.
        /// </summary>
        public static FieldArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new FieldArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        public override global::System.Type ElementType { get { return typeof(java.lang.reflect.Field); } }

        public new java.lang.reflect.Field this[int index] {
            // The setter stores the value at the index and then keeps both objects reachable until
            // the store has finished.
            get { return (java.lang.reflect.Field)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }

    /// <summary>
    /// Proxy of the Java Constructor[] class with Constructor elements.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/reflect/Constructor;")]
    public sealed class ConstructorArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static ConstructorArray() {
            // The static constructor registers the array and element classes and binds <arrinit>
            // before any instance exists.
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/reflect/Constructor;", typeof(ConstructorArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(ConstructorArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/reflect/Constructor", typeof(java.lang.reflect.Constructor));
        }

        public ConstructorArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        /// <summary>
        /// This constructor is for arrays that already exist on the Java side.
        /// </summary>
        public ConstructorArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// An empty Constructor[] yields a Java array of length zero, since the loop then never
        /// runs.
        /// </summary>
        public static implicit operator ConstructorArray(java.lang.reflect.Constructor[] arr) {
            ConstructorArray proxy = new ConstructorArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        public static ConstructorArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new ConstructorArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        public override global::System.Type ElementType { get { return typeof(java.lang.reflect.Constructor); } }

        public new java.lang.reflect.Constructor this[int index] {
            // Typed indexer: values come back cast to Constructor.
            get { return (java.lang.reflect.Constructor)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }
}

namespace java.lang.annotation {
    /// <summary>
    /// Proxy of the Java Annotation[] class; AnnotationArrayArray below uses it as its element
    /// type.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/annotation/Annotation;")]
    public sealed class AnnotationArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static AnnotationArray() {
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/annotation/Annotation;", typeof(AnnotationArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(AnnotationArray), "<arrinit>", "L", false);
            // The element class is the Annotation interface, so elements come back as Annotation
            // proxies.
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/annotation/Annotation", typeof(java.lang.annotation.Annotation));
        }

        public AnnotationArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        public AnnotationArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// Element-wise copy; the result has the same length as the .NET array.
        /// </summary>
        public static implicit operator AnnotationArray(java.lang.annotation.Annotation[] arr) {
            AnnotationArray proxy = new AnnotationArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        /// <summary>
        /// Null when the Java object is not of this array class.
        /// </summary>
        public static AnnotationArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new AnnotationArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        public override int Rank { get { return 1; } }

        public override global::System.Type ElementType { get { return typeof(java.lang.annotation.Annotation); } }

        public new java.lang.annotation.Annotation this[int index] {
            // The getter casts the fetched element to Annotation; the setter keeps this proxy and
            // the value alive across SetElement.
            get { return (java.lang.annotation.Annotation)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }

    /// <summary>
    /// Proxy of the two-dimensional Java Annotation[][] class: each element is itself an
    /// Annotation[] held as an AnnotationArray proxy.
    /// </summary>
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[[Ljava/lang/annotation/Annotation;")]
    public sealed class AnnotationArrayArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static AnnotationArrayArray() {
            _cmj_theClass = JavaClass.RegisterClass("[[Ljava/lang/annotation/Annotation;", typeof(AnnotationArrayArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(AnnotationArrayArray), "<arrinit>", "L", false);
            // Its element class is the one-dimensional array class, registered under the same
            // descriptor and .NET type as in AnnotationArray's static constructor.
            _cmj_theElementClass = JavaClass.RegisterClass("[Ljava/lang/annotation/Annotation;", typeof(java.lang.annotation.AnnotationArray));
        }

        public AnnotationArrayArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

        public AnnotationArrayArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        /// Works only on the outer level: each AnnotationArray becomes one element, so an
        /// AnnotationArray[] of length 2 gives an outer Java array of length 2 whatever the inner
        /// lengths are.
        /// </summary>
        public static implicit operator AnnotationArrayArray(java.lang.annotation.AnnotationArray[] arr) {
            AnnotationArrayArray proxy = new AnnotationArrayArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
            return proxy;
        }

        public static AnnotationArrayArray From(JuggerNETProxyArray proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                { return new AnnotationArrayArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
            return null;
        }

        /// <summary>
        /// Rank 2 marks the two array levels, unlike the other proxies here, which report 1.
        /// </summary>
        public override int Rank { get { return 2; } }

        public override global::System.Type ElementType { get { return typeof(java.lang.annotation.AnnotationArray); } }

        public new java.lang.annotation.AnnotationArray this[int index] {
            // Indexing yields a whole inner AnnotationArray; a second index on that reaches an
            // Annotation, as in a[1][0].
            get { return (java.lang.annotation.AnnotationArray)GetElement(ElementType, index); }
            set { SetElement(index, (object)value); global::System.GC.KeepAlive(this); global::System.GC.KeepAlive(value); }
        }
    }
}
