/*
 * Represents a Java array of java.lang.Byte objects as a one-dimensional .NET proxy array. .NET
 * code can build one from a java.lang.Byte[] and read or write its elements by index.
 */
namespace java.lang {
  using System;
  using Codemesh.JuggerNET;
  using System.Runtime.InteropServices;

  [JuggerNETProxyType(
      IsLeafType=true,
      CodegenVersion="3.3.13.2612",
      JavaName="[Ljava/lang/Byte;")]
  [Guid("d449f25e-4e4b-4734-9a52-ff2784a96fba")]
  [ClassInterface(ClassInterfaceType.AutoDual)]
  public sealed class ByteArray : JuggerNETProxyArray, Cloneable, java.io.Serializable {
    private static JavaClass _cmj_theClass;
    private static JavaClass _cmj_theElementClass;
    private static JavaMethod _cmj_theCtor;

    /// <summary>
    /// Registers the array class and its element class, and resolves the array constructor that
    /// ByteArray(int size) uses.
    /// </summary>
    static ByteArray() {
      _cmj_theClass = JavaClass.RegisterClass("[Ljava/lang/Byte;", typeof(ByteArray));
      _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(ByteArray), "<arrinit>", "L", false);
      _cmj_theElementClass = JavaClass.RegisterClass("java/lang/Byte", typeof(java.lang.Byte));
    }

    public ByteArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}

    public ByteArray(JNIHandle jobject):base(jobject) {}

    /// <summary>
    /// Allocates a Java array of the same length and copies the elements one at a time, so an empty
    /// input gives an empty Java array.
    /// </summary>
    public static implicit operator ByteArray(java.lang.Byte[] arr) {
      ByteArray proxy = new ByteArray(arr.Length);
      for (int i = 0; i < arr.Length; i++) { proxy.SetElement(i, (object)arr[i]); }
      return proxy;
    }

    public static ByteArray From(JuggerNETProxyArray proxy) {
      if (ByteArray._cmj_theClass.IsTypeOf((JavaProxy)proxy))
        { return new ByteArray(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate)); }
      return null;
    }

    public override int Rank { get { return 1; } }

    public override System.Type ElementType { get { return typeof(Byte); } }

    public new java.lang.Byte this[int index] { 
      get { 
        JNIHandle _res = base.GetElement(index);
        // A false handle means the Java element is null, which is returned as null instead of
        // being wrapped.
        if (!_res) { return null; }
        return new java.lang.Byte(_res);
      }
      set { 
        base.SetElement(index, (object)value); 
        // Keeps this proxy and the stored value reachable until SetElement has returned, so the
        // garbage collector cannot reclaim either one while the call still uses it.
        System.GC.KeepAlive(this); 
        System.GC.KeepAlive(value); 
      }
    }

  } // end of class
} // end of namespace
