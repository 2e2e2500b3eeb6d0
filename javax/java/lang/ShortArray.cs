/*
 * Presents a one-dimensional Java array of boxed Short objects as an indexable .NET object. The
 * static constructor registers the array class and the element class and obtains the
 * array-creation identifier, which the size constructor passes to the base. An array can be made
 * from a size followed by element writes, from the implicit conversion of a .NET Short[] that does
 * both steps, or by wrapping an existing handle. From wraps another proxy only after a runtime
 * type check.
 */
namespace java.lang {
    using System;
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.TypeMapping;

    /// <summary>
    /// Represents arrays of the Java class or interface "<code>java.lang.ShortArray</code>".
    /// </summary>
    /// <remarks>
    /// <para>JuggerNET proxy type for interfaces <code>Cloneable[], java.io.Serializable[], java.lang.Object[]</code>.</para>
    /// </remarks>
    [JuggerNETProxyType(IsLeafType=true, JavaName="[Ljava/lang/Short;", CodegenVersion="3.3.13.2612")]
    [Guid("e39ff6c6-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public sealed class ShortArray : Codemesh.JuggerNET.JuggerNETProxyArray, Cloneable, java.io.Serializable   {

        #region .Net / Java type mapping

        /// <summary>
        /// This is the native Java class (type) object.
        /// </summary>
        private static JavaClass _cmj_theClass;

        /// <summary>
        /// This is the native Java class (type) object for objects in the array.
        /// </summary>
        private static JavaClass _cmj_theElementClass;

        #endregion // .Net / Java type mapping

        #region JNI method identifiers

        /// <summary>
        /// Identifier for the generated JNI initializer method for: <code>short[]</code>
        /// </summary>
        private static JavaMethod _cmj_theCtor;

        #endregion // JNI method identifiers

        /// <summary>
        /// Static initialization method; guaranteed to get called before any other generated static
        /// method or constructor is called.
        /// </summary>
        static ShortArray() {
            // This is the JNI name of an array of Short objects, not of primitive shorts, so each
            // slot holds a reference and may be null.
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/Short;", typeof(ShortArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(ShortArray), "<arrinit>", "L", false);
            // The size constructor hands this element class to the base together with
            // _cmj_theCtor, so both must be set before any ShortArray(int) call. The static
            // constructor ensures that.
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/Short", typeof(Short));
        }

        /// <summary>
        /// Constructor that converts a JNI jobject type to a proxy instance.
        /// </summary>
        /// <param name="jobject"> points to a JNI object </param>
        public ShortArray(JNIHandle jobject) : base(jobject) {
        }

        /// <summary>
        /// Constructor that creates a Java array of the native Java type
        /// <code>&lt;no value&gt;</code> of the specified size.
        /// </summary>
        public ShortArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {
        }

        /// <summary>
        /// Converts a .Net <code>Short[]</code> object into an ShortArray Java
        /// array object.
        /// </summary>
        public static implicit operator global::java.lang.ShortArray(Short[] arr) {
            // A null arr throws NullReferenceException here, before any Java array is made. An
            // empty arr yields a zero-length Java array. A three-element input creates a Java
            // array of length 3 and writes slots 0, 1 and 2 in order.
            java.lang.ShortArray jarr = new ShortArray(arr.Length);
            for (int i = 0; i < arr.Length; i++) {
                jarr.SetElement(i, arr[i]);
            }
            return jarr;
        }

        /// <summary>
        /// Performs a Java dynamic cast from the given JuggerNETProxyArray object to an ShortArray
        /// object. Returns null if the cast fails.
        /// </summary>
        public static ShortArray From(Codemesh.JuggerNET.JuggerNETProxyArray proxy) {
            // For a proxy of any other array type this returns null. On a match it builds a second
            // proxy over JObjectDuplicate instead of sharing proxy's handle, so the caller gets a
            // distinct object.
            if (_cmj_theClass.IsTypeOf(proxy)) {
                return new ShortArray(new JNIHandle(proxy.JObjectDuplicate));
            }
            return null;
        }

        /// <summary>
        /// Gets the rank (number of dimensions) of the current Java array.
        /// </summary>
        public override int Rank { get { return 1; } }

        /// <summary>
        /// Retrieves the type of the Java array elements.
        /// </summary>
        public override global::System.Type ElementType { get {
                return typeof(Short);
            } }

        /// <summary>
        /// Use this indexer to read and write elements of the Java array. This is equivalent
        /// to retrieving and setting items using the JNI function calls
        /// <code>GetObjectArrayElement</code> and <code>SetObjectArrayElement</code>.
        /// </summary>
        /// <remarks>
        /// <para>Setting this indexer effectively <em>copies</em> the given <code>Short</code> value
        /// into the corresponding Java array slot, so it is not necessary to <code>KeepAlive</code>
        /// this <code>value</code> until some time after the corresponding get has occurred.</para>
        /// <para>However, you must take care that this <code>Short</code> object really does refer to an
        /// object of the necessary type to enter into the corresponding Java array slot (as per
        /// the generated type mapping for class <code>Short</code>).</para>
        /// </remarks>
        public Short this[int index] { get {
                JNIHandle elemh = GetElement(index);
                // A null element handle becomes a null Short rather than a proxy that wraps
                // nothing. Otherwise every read creates a new Short proxy, so two reads of the
                // same slot never return the same .NET object.
                return !elemh ? null : new Short(elemh);
            }
            set {
                SetElement(index, value);
                // Keeps both proxies reachable until SetElement has returned, so the garbage
                // collector cannot reclaim either one while its reference is still being passed to
                // Java.
                GC.KeepAlive(this);
                GC.KeepAlive(value);
            }
         }
    }
}
