/*
 * Wraps a one-dimensional Java array of java.lang.Character objects for .NET. Instances come from
 * a size, which creates a new Java array, from a .NET Character[] through the implicit conversion,
 * or from an existing handle, and elements are read and written one at a time through the indexer.
 * All three creation paths rely on the array class, constructor descriptor and element class that
 * the static constructor caches.
 */
namespace java.lang {
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;




    [JuggerNETProxyType(IsLeafType=true , CodegenVersion="3.3.13.2612", JavaName="[Ljava/lang/Character;")]
    [Guid("851ebead-4e4b-4734-9a52-ff2784a96fba")]
    [ ClassInterface( ClassInterfaceType.AutoDual)]
    public sealed class CharacterArray : JuggerNETProxyArray, Cloneable, java.io.Serializable {
        static CharacterArray() {
            // "[Ljava/lang/Character;" is the JNI descriptor for an array of java.lang.Character.
            // The element class is registered separately on the next lines and is passed to the
            // base constructor for sized arrays.
            _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/Character;", typeof(java.lang.CharacterArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(CharacterArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("java/lang/Character", typeof(java.lang.Character));
        }



        static JavaClass _cmj_theClass;
        static JavaClass _cmj_theElementClass;
        static JavaMethod _cmj_theCtor;

        /// <summary>
        ///  Constructs a Java array of specified size. Initializes all elements
        ///  of the array to null.
        /// </summary>
        public CharacterArray(System.Int32 size) : base(_cmj_theCtor, _cmj_theElementClass, size) {
        }

        /// <summary>
        ///    Constructor from a JNIHandle.
        /// </summary>
        /// <param name="jobject">Java object reference</param>
        public CharacterArray(JNIHandle jobject) : base(jobject) {}

        /// <summary>
        ///   This type supports implicit conversion from a Character[] array to
        ///   a CharacterArray instance.
        /// </summary>
        /// <param name="arr"> .NET Character[] array</param>
        /// <returns>CharacterArray instance.</returns>
        public static implicit operator CharacterArray (Character[] arr)
        {
            // A null arr throws NullReferenceException at arr.Length, and a zero-length arr
            // produces an empty Java array. For example, Character[2] gives CharacterArray(2) and
            // then SetElement at 0 and 1.
            CharacterArray jarr = new CharacterArray (arr.Length);
            for (int i = 0; i < arr.Length; ++i)
                jarr.SetElement (i, arr[i] as object);
            return jarr;
        }


        /// <summary>
        ///   Type resolves the argument as an instance of the type, and
        ///   returns null if the argument is not a valid reference of the type.
        /// </summary>
        public static CharacterArray From (JuggerNETProxyArray proxy) {
            // A proxy of any other Java array type, for example a LongArray, fails this test and
            // yields null.
            if (_cmj_theClass.IsTypeOf(proxy as JavaProxy)) {
                return new CharacterArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }


        /// <summary>
        /// Get the rank of this array. Always returns 1.
        /// </summary>
        public override int Rank { get { return 1; } }

        /// <summary>
        /// Get the element type of this array. Always returns java.lang.Character.
        /// </summary>
        public override System.Type ElementType { get { return typeof(java.lang.Character); } }

        /// <summary>
        ///   Get or set the array element. The return value is a
        ///   .NET System.Object proxy element retrieved from the array.
        ///   The argument to set is an object type for the element.
        /// </summary>
        public java.lang.Character this[int index]
        {
            get {
                JNIHandle jresult = GetElement(index);
                // When the returned handle tests false, the getter gives null instead of a
                // Character proxy around that handle.
                return ( jresult) ? new java.lang.Character( jresult) : (java.lang.Character)null;
            }
            set {
                SetElement(index, value);
                // GC.KeepAlive holds this array and the assigned value reachable until SetElement
                // has finished with them.
                System.GC.KeepAlive(this);
                System.GC.KeepAlive(value);
            }
        }
    }
}
