/*
 * Wraps a one-dimensional Java Integer[] so .NET code can create one of a given length, convert a
 * .NET Integer[] into it, recover it from a general array proxy, and read or write it by index.
 * The static constructor registers both the array class and the element class, and the sized
 * constructor depends on both.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace java.lang {
// package java.lang;
	[Guid("48475712-4e4b-4734-9a52-ff2784a96fba")]
	[ClassInterface (ClassInterfaceType.None)]
	[JuggerNETProxyTypeAttribute (IsLeafType=true,
				      CodegenVersion="3.3.13.2612",
				      JavaName="[Ljava/lang/Integer;")]
	public sealed class IntegerArray : JuggerNETProxyArray, Cloneable, java.io.Serializable
	{
		static IntegerArray () 
		{
			_cmj_theClass= JavaClass.RegisterClass ("[Ljava/lang/Integer;",typeof(IntegerArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(IntegerArray), "<arrinit>", "L", false);
			_cmj_theElementClass= JavaClass.RegisterClass ("java/lang/Integer",typeof(Integer));
        }
		
		public IntegerArray (Int32 size) : base (_cmj_theCtor, _cmj_theElementClass, size)
		{
		}
		
		public IntegerArray (JNIHandle jobject) : base (jobject)
		{
		}
		
		public static implicit operator IntegerArray(Integer[] arr)
		{
			// Builds a Java array of the same length, then copies each element across one call at
			// a time, so an array of length n costs n bridge calls.
			IntegerArray ret = new IntegerArray(arr.Length);
			for (int i=0; i < arr.Length; i++)
				ret.SetElement(i, arr[i]);
			return ret;
		}
		
		public static IntegerArray From(JuggerNETProxyArray proxy)
		{
			// Returns null when the proxy's Java object is not an Integer[]; otherwise returns a
			// new proxy over the handle from JObjectDuplicate.
			if ( ! _cmj_theClass.IsTypeOf(proxy))
				return null;
			else
				return new IntegerArray(new JNIHandle(proxy.JObjectDuplicate));
		}
		public override int Rank
		{
			get{
				return 1;
			}
		}
		
		public override Type ElementType
		{
			get {
				return typeof(Integer);
			}
		}
		
		public Integer this[Int32 index]
		{
			get {
				JNIHandle h = this.GetElement(index);
				// A null Java element comes back as a C# null, not as an Integer proxy.
				if ( !h )
					return null;
				return new Integer(h);
			}
			set {
				SetElement(index, value);
            // Keeps both this and value reachable until SetElement has returned, so neither proxy
            // can be collected while the call is still running.
            GC.KeepAlive(this);
            GC.KeepAlive(value);
			}
		}
		
		static JavaClass _cmj_theClass;
		static JavaClass _cmj_theElementClass;
		static JavaMethod _cmj_theCtor;
	}
}
