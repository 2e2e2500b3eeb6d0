/*
 * Wraps a one-dimensional Java array of java.lang.Long objects for .NET. It can be allocated at a
 * given size, built from a .NET Long[] through an implicit conversion, or wrapped around an
 * existing handle, and it is read and written element by element through the indexer. The static
 * constructor caches the array class, its constructor descriptor and the element class, and the
 * size constructor hands these to the base array.
 */
namespace java.lang {
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;




    [JuggerNETProxyType(IsLeafType=true , CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/Long;")]
    [Guid("28099c5e-4e4b-4734-9a52-ff2784a96fba")]
    [ ClassInterface( ClassInterfaceType.AutoDual)]
    public sealed class LongArray : JuggerNETProxyArray, Cloneable, java.io.Serializable {
        /// <summary>
        /// Registers "[Ljava/lang/Long;", the JNI descriptor for an array of java.lang.Long. The
        /// element class is registered separately because the size constructor needs both before
        /// any instance exists.
        /// </summary>
        static LongArray() {
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/Long;", typeof(java.lang.LongArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(LongArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/Long", typeof(java.lang.Long));
        }



        static JavaClass _cmj_theClass;
        static JavaClass _cmj_theElementClass;
        static JavaMethod _cmj_theCtor;

        /// <summary>
        ///  Constructs a Java array of specified size. Initializes all elements
        ///  of the array to null.
        /// </summary>
        public LongArray(System.Int32 size) : base(_cmj_theCtor, _cmj_theElementClass, size) {
        }

        /// <summary>
        ///    Constructor from a JNIHandle.
        /// </summary>
        /// <param name="jobject">Java object reference</param>
        public LongArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        ///   This type supports implicit conversion from a Long[] array to
        ///   a LongArray instance.
        /// </summary>
        /// <param name="arr"> .NET Long[] array</param>
        /// <returns>LongArray instance.</returns>
        public static implicit operator LongArray (Long[] arr)
        {
            // A null arr throws NullReferenceException at arr.Length, and an empty arr gives a
            // zero-length Java array. For three elements the loop calls SetElement at indexes 0, 1
            // and 2.
            LongArray jarr = new LongArray (arr.Length);
            for (int i = 0; i < arr.Length; ++i)
                jarr.SetElement (i, arr[i] as object);
            return jarr;
        }


        /// <summary>
        ///   Type resolves the argument as an instance of the type, and
        ///   returns null if the argument is not a valid reference of the type.
        /// </summary>
        public static LongArray From (JuggerNETProxyArray proxy) {
            // Only a proxy of the registered Long array type passes this test. Anything else
            // returns null.
            if (_cmj_theClass.IsTypeOf(proxy as JavaProxy)) {
                return new LongArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }


        /// <summary>
        /// Get the rank of this array. Always returns 1.
        /// </summary>
        public override int Rank { get { return 1; } }

        /// <summary>
        /// Get the element type of this array. Always returns java.lang.Long.
        /// </summary>
        public override System.Type ElementType { get { return typeof(java.lang.Long); } }

        /// <summary>
        ///   Get or set the array element. The return value is a
        ///   .NET System.Object proxy element retrieved from the array.
        ///   The argument to set is an object type for the element.
        /// </summary>
        public java.lang.Long this[int index]
        {
            get {
                JNIHandle jresult = GetElement(index);
                // A handle that tests false yields a null Long, rather than a proxy wrapped around
                // that handle.
                return ( jresult) ? new java.lang.Long( jresult) : (java.lang.Long)null;
            }
            set {
                SetElement(index, value);
                // Keeps both this array and the value reachable until SetElement has returned, so
                // the garbage collector cannot reclaim either proxy during the call.
                System.GC.KeepAlive(this);
                System.GC.KeepAlive(value);
            }
        }
    }
}
