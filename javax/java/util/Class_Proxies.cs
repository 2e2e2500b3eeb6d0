/*
 * Gives .NET code proxy objects for a Java hash map, an array of Java classes and a Java list,
 * each holding a handle to a live object in the Java virtual machine. Each type's static
 * constructor runs once before first use: it registers the Java class name against the .NET type
 * and builds JavaMethod descriptors from JNI name-and-signature pairs. Instance members pack their
 * arguments into a jvalue array and call the matching descriptor on the wrapped handle. Java
 * return values come back either as raw handles, which are wrapped in a new proxy, or as proxies
 * the library has already picked.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
namespace java.util
{
	/// <summary>
	/// .NET API for java.util.HashMap
	/// 
	/// This class wraps a Java instance of java.util.HashMap and provides 
	/// a .NET version of the API in that class.
	/// </summary>
	[Guid("d1275fe3-4e4b-4734-9a52-ff2784a96fba")]
	[ClassInterface(ClassInterfaceType.AutoDual)]
	[JuggerNETProxyType(IsLeafType=true,JavaName="java.util.HashMap",CodegenVersion="3.3.13.2612")]
	public  class HashMap : AbstractMap, Map, java.lang.Cloneable, java.io.Serializable
	{
		
		/// <summary>
		/// Java class metadata shared by every HashMap proxy; each JavaMethod below is built from
		/// it, so it must be registered first.
		/// </summary>
		private static JavaClass _cmj_theClass;
		/// <summary>
		/// The four constructor descriptors, one per Java constructor overload, told apart only by
		/// their JNI signatures.
		/// </summary>
		private static JavaMethod HashMapFld_0;
		private static JavaMethod HashMapFld_1;
		private static JavaMethod HashMapFld_2;
		private static JavaMethod HashMapFld_3;
		/// <summary>
		/// Descriptors for instance methods, named after the Java method with a running index so
		/// that overloads can share a name.
		/// </summary>
		private static JavaMethod sizeFld_4;
		private static JavaMethod isEmptyFld_5;
		private static JavaMethod getFld_6;
		private static JavaMethod containsKeyFld_7;
		private static JavaMethod putFld_8;
		private static JavaMethod putAllFld_9;
		private static JavaMethod removeFld_10;
		private static JavaMethod clearFld_11;
		private static JavaMethod containsValueFld_12;
		private static JavaMethod cloneFld_13;
		private static JavaMethod keySetFld_14;
		private static JavaMethod valuesFld_15;
		private static JavaMethod entrySetFld_16;
		
		/// <summary>
		/// Runs once before the first HashMap is created or any static member is used, so every
		/// descriptor is ready before a constructor needs it.
		/// </summary>
		static HashMap()
		{
			_cmj_theClass = JavaClass.RegisterClass("java/util/HashMap", typeof(HashMap));
			// In JNI signatures, "(IF)V" is a method taking an int and a float and returning void;
			// "<init>" is the JVM's name for a constructor.
			HashMapFld_0 = new JavaMethod(_cmj_theClass, typeof(HashMap), "<init>", "(IF)V", false, false);
			HashMapFld_1 = new JavaMethod(_cmj_theClass, typeof(HashMap), "<init>", "(I)V", false, false);
			HashMapFld_2 = new JavaMethod(_cmj_theClass, typeof(HashMap), "<init>", "()V", false, false);
			HashMapFld_3 = new JavaMethod(_cmj_theClass, typeof(HashMap), "<init>", "(Ljava/util/Map;)V", false, false);
			sizeFld_4 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
			isEmptyFld_5 = new JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
			getFld_6 = new JavaMethod(_cmj_theClass, typeof(System.Object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
			containsKeyFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "containsKey", "(Ljava/lang/Object;)Z", false, false);
			putFld_8 = new JavaMethod(_cmj_theClass, typeof(System.Object), "put", "(Ljava/lang/Object;Ljava/lang/Object;)Ljava/lang/Object;", false, false);
			putAllFld_9 = new JavaMethod(_cmj_theClass, typeof(void), "putAll", "(Ljava/util/Map;)V", false, false);
			removeFld_10 = new JavaMethod(_cmj_theClass, typeof(System.Object), "remove", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
			clearFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "clear", "()V", false, false);
			containsValueFld_12 = new JavaMethod(_cmj_theClass, typeof(bool), "containsValue", "(Ljava/lang/Object;)Z", false, false);
			cloneFld_13 = new JavaMethod(_cmj_theClass, typeof(System.Object), "clone", "()Ljava/lang/Object;", false, false);
			keySetFld_14 = new JavaMethod(_cmj_theClass, typeof(Set), "keySet", "()Ljava/util/Set;", false, false);
			valuesFld_15 = new JavaMethod(_cmj_theClass, typeof(Collection), "values", "()Ljava/util/Collection;", false, false);
			entrySetFld_16 = new JavaMethod(_cmj_theClass, typeof(Set), "entrySet", "()Ljava/util/Set;", false, false);
		}
		
		/// <summary>
		/// Wraps a Java object that already exists; no Java constructor runs, and the proxy refers
		/// to whatever object the handle points to.
		/// </summary>
		public HashMap( JNIHandle jobj ) : base( jobj )
		{
		}
		
		/// <summary>
		/// The base is given a null handle first, then JObject is set from the Java constructor's
		/// result, so until that call returns the proxy has no Java object behind it.
		/// </summary>
		public HashMap( int initialCapacity, float loadFactor ) : base(JNIHandle.NULL)
		{
			// The array length has to match the number of Add calls, here two for capacity and
			// load factor, or the arguments will not fit the "(IF)V" signature.
			jvalue[] _cmj_argarray = new jvalue[2];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(initialCapacity).Add(loadFactor))
			{
				// : JNI Call
				this.JObject = (long)(IntPtr)HashMapFld_0.CallObject(this, _cmj_jni_args);
			}
		}
		
		public HashMap( int initialCapacity ) : base(JNIHandle.NULL)
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(initialCapacity))
			{
				// : JNI Call
				this.JObject = (long)(IntPtr)HashMapFld_1.CallObject(this, _cmj_jni_args);
			}
		}
		
		public HashMap() : base(JNIHandle.NULL)
		{
			// : JNI Call
			this.JObject = (long)(IntPtr)HashMapFld_2.CallObject(this);
		}
		
		/// <summary>
		/// Copy constructor: the Java side copies the mappings of m into the new map. Add(m,
		/// typeof(Map)) marshals the argument as a Map, which matches the "(Ljava/util/Map;)V"
		/// signature.
		/// </summary>
		public  HashMap( Map m ) : base(JNIHandle.NULL)
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(m, typeof(Map)))
			{
				// : JNI Call
				this.JObject = (long)(IntPtr)HashMapFld_3.CallObject(this, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// Java's clone returns a shallow copy; the result comes back typed as Object and callers
		/// have to cast it to a map type themselves.
		/// </summary>
		public  Object clone()
		{
			return (Object) cloneFld_13.CallObject(this, typeof (Object), false);
		}
		
		/// <summary>
		/// Overrides the base map's entrySet so that the call goes through this class's own
		/// descriptor for HashMap.entrySet.
		/// </summary>
		public override Set entrySet()
		{
			return (Set) entrySetFld_16.CallObject(this, typeof (Set), false);
		}
	}
}

namespace java.lang
{
	/// <summary>
	/// .NET API for java.lang.Class[]
	/// 
	/// This class represents an array collection of java.lang.Class.
	/// The implementation provides a .NET-usable version of the collection
	/// that makes use of the .NET proxy class for the element type found in
	/// the existing library.
	/// </summary>
	[global::System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	[JuggerNETProxyType(IsLeafType=true, JavaName = "[Ljava/lang/Class;", CodegenVersion="3.3.13.2612")]
	[global::System.Runtime.InteropServices.Guid("342e8bba-4e4b-4734-9a52-ff2784a96fba")]
	public sealed class ClassArray : JuggerNETProxyArray, Cloneable, java.io.Serializable
	{
		//
		// Static data - reference to the class array's meta-data
		//
		
		private static JavaClass _cmj_theClass;
		/// <summary>
		/// Metadata for the element type, handed to the base array class so that it can create a
		/// Java array of java.lang.Class.
		/// </summary>
		private static JavaClass _cmj_theElementClass;
		/// <summary>
		/// Descriptor for creating a Java array; "&lt;arrinit&gt;" stands in place of a normal
		/// constructor name.
		/// </summary>
		private static JavaMethod _cmj_theCtor;
		
		static ClassArray()
		{
			// The array class is registered under its JVM descriptor "[Ljava/lang/Class;", which
			// is the form used for array types, while the element class below uses the plain
			// slash-separated name.
			_cmj_theClass = JavaClass.RegisterClass(
				"[Ljava/lang/Class;",
				typeof(ClassArray));
			// array constructor
			_cmj_theCtor = new JavaMethod (_cmj_theClass,
				typeof(ClassArray),
				"<arrinit>",
				"L",false);
			// element class
			_cmj_theElementClass = JavaClass.RegisterClass (
				"java/lang/Class",
				typeof (java.lang.Class));
		}
		
		/// <summary>
		/// Creates a new Java Class[] of the given length in the JVM; its elements start out as
		/// Java nulls.
		/// </summary>
		public ClassArray(int size) : base(_cmj_theCtor,
			_cmj_theElementClass,
			size)
		{
		}
		
		public ClassArray(JNIHandle jobject) : base(jobject)
		{
		}
		
		// Array implicit conversion
		public static implicit operator ClassArray( java.lang.Class[] arr )
		{
			// arr must not be null, because its Length is read here. Converting a three-element
			// .NET array creates a Java array of length 3 and then copies indexes 0, 1 and 2 one
			// by one, so the cost grows with the length.
			ClassArray a = new ClassArray(arr.Length);
			for (int i = 0; i < arr.Length; ++i)
			{
				a.SetElement(i, arr[i]);
			}
			return a;
		}
		
		
		/// <summary>
		/// Returns a new typed wrapper only when the Java object really is a Class[]; for any other
		/// array it returns null instead of throwing. The new wrapper is built on a duplicate of
		/// the handle, not on the original.
		/// </summary>
		public static ClassArray From(JuggerNETProxyArray proxy)
		{
			if (_cmj_theClass.IsTypeOf(proxy))
				return new ClassArray(new JNIHandle(proxy.JObjectDuplicate));
			else
				return null;
		}
		
		/// <summary>
		/// Always 1, because a Java array is single-dimensional; nested arrays would be arrays of
		/// arrays.
		/// </summary>
		public override int Rank
		{
			get { return 1; }
		}
		
		public override Type ElementType
		{
			get { return typeof(java.lang.Class); }
		}
		
		/// <summary>
		/// Reading a Java null element gives a .NET null and not a wrapper around a null handle.
		/// Every read builds a fresh java.lang.Class proxy, so two reads of one slot return
		/// distinct .NET objects.
		/// </summary>
		public java.lang.Class this[int index]
		{
			get
			{
				JNIHandle jobj = GetElement(index);
				return !jobj ? null : new java.lang.Class(jobj);
			}
			set
			{
				// The KeepAlive calls keep both proxies reachable until SetElement's native call
				// has returned, so the garbage collector cannot finalize either of them, and with
				// it the Java reference, while the call is still running.
				SetElement(index, value);
				GC.KeepAlive(this);
				GC.KeepAlive(value);
			}
		}
	}
}

namespace java.util
{
	/// <summary>
	/// .NET API for java.util.List
	/// 
	/// This class is an interface representing a Java List wrapped in .NET 
	/// proxy code.
	/// </summary>
	[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public  class ListImpl : JuggerNETProxyObject, List
	{
		//
		// Static data - reference to the proxied class's metadata
		//
		
		private static JavaClass _cmj_theClass;
		/// <summary>
		/// Descriptors for the java.util.List interface methods; an index is added to tell the
		/// overloads of toArray, addAll, add and remove apart.
		/// </summary>
		private static JavaMethod sizeFld_0;
		private static JavaMethod isEmptyFld_1;
		private static JavaMethod containsFld_2;
		private static JavaMethod iteratorFld_3;
		private static JavaMethod toArrayFld_4;
		private static JavaMethod toArrayFld_5;
		private static JavaMethod addFld_6;
		private static JavaMethod removeFld_7;
		private static JavaMethod containsAllFld_8;
		private static JavaMethod addAllFld_9;
		private static JavaMethod addAllFld_10;
		private static JavaMethod removeAllFld_11;
		private static JavaMethod retainAllFld_12;
		private static JavaMethod clearFld_13;
		private static JavaMethod getFld_14;
		private static JavaMethod setFld_15;
		private static JavaMethod addFld_16;
		private static JavaMethod removeFld_17;
		private static JavaMethod indexOfFld_18;
		private static JavaMethod lastIndexOfFld_19;
		private static JavaMethod subListFld_20;
		/// <summary>
		/// Points at the same Java iterator method as iteratorFld_3, but with an object return
		/// type, for use by ProxyEnumerator in GetEnumerator.
		/// </summary>
		private static JavaMethod mGetEnumerator;
		
		static ListImpl()
		{
			// Registers the Java interface name against both the .NET List interface and this
			// class; the final null stands for the one Type argument left unset.
			_cmj_theClass = JavaClass.RegisterClass(
				"java/util/List",
				typeof(List),
				typeof(ListImpl),
				(Type)null);
			sizeFld_0 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
			isEmptyFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
			containsFld_2 = new JavaMethod(_cmj_theClass, typeof(bool), "contains", "(Ljava/lang/Object;)Z", false, false);
			iteratorFld_3 = new JavaMethod(_cmj_theClass, typeof(java.util.Iterator), "iterator", "()Ljava/util/Iterator;", false, false);
			toArrayFld_4 = new JavaMethod(_cmj_theClass, typeof(java.lang.ObjectArray), "toArray", "()[Ljava/lang/Object;", false, false);
			toArrayFld_5 = new JavaMethod(_cmj_theClass, typeof(java.lang.ObjectArray), "toArray", "([Ljava/lang/Object;)[Ljava/lang/Object;", false, false);
			addFld_6 = new JavaMethod(_cmj_theClass, typeof(bool), "add", "(Ljava/lang/Object;)Z", false, false);
			removeFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "remove", "(Ljava/lang/Object;)Z", false, false);
			containsAllFld_8 = new JavaMethod(_cmj_theClass, typeof(bool), "containsAll", "(Ljava/util/Collection;)Z", false, false);
			addAllFld_9 = new JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(Ljava/util/Collection;)Z", false, false);
			addAllFld_10 = new JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(ILjava/util/Collection;)Z", false, false);
			removeAllFld_11 = new JavaMethod(_cmj_theClass, typeof(bool), "removeAll", "(Ljava/util/Collection;)Z", false, false);
			retainAllFld_12 = new JavaMethod(_cmj_theClass, typeof(bool), "retainAll", "(Ljava/util/Collection;)Z", false, false);
			clearFld_13 = new JavaMethod(_cmj_theClass, typeof(void), "clear", "()V", false, false);
			getFld_14 = new JavaMethod(_cmj_theClass, typeof(System.Object), "get", "(I)Ljava/lang/Object;", false, false);
			setFld_15 = new JavaMethod(_cmj_theClass, typeof(System.Object), "set", "(ILjava/lang/Object;)Ljava/lang/Object;", false, false);
			addFld_16 = new JavaMethod(_cmj_theClass, typeof(void), "add", "(ILjava/lang/Object;)V", false, false);
			removeFld_17 = new JavaMethod(_cmj_theClass, typeof(System.Object), "remove", "(I)Ljava/lang/Object;", false, false);
			indexOfFld_18 = new JavaMethod(_cmj_theClass, typeof(int), "indexOf", "(Ljava/lang/Object;)I", false, false);
			lastIndexOfFld_19 = new JavaMethod(_cmj_theClass, typeof(int), "lastIndexOf", "(Ljava/lang/Object;)I", false, false);
			subListFld_20 = new JavaMethod(_cmj_theClass, typeof(List), "subList", "(II)Ljava/util/List;", false, false);
			mGetEnumerator = new JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;", false, false);
		}
		
		/// <summary>
		/// Wraps a handle to an existing Java object that implements List; no check is made here
		/// that it really does.
		/// </summary>
		public ListImpl( JNIHandle jobj ) : base( jobj )
		{
		}
		
		/// <summary>
		/// The argument is cast to JavaProxy before the type test, so a .NET object that is not a
		/// JavaProxy throws an InvalidCastException instead of giving null. A Java object that is
		/// not a List gives null.
		/// </summary>
		public static ListImpl From(object proxy)
		{
			if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
				return new ListImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
			else
				return null;
		}
		
		public int size()
		{
			return sizeFld_0.CallInt(this);
		}
		
		public bool isEmpty()
		{
			return isEmptyFld_1.CallBool(this);
		}
		
		/// <summary>
		/// Java decides equality with its own equals, so o is marshalled into the JVM before the
		/// comparison runs there.
		/// </summary>
		public bool contains( object o )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(o))
			{
				return containsFld_2.CallBool(this, _cmj_jni_args);
			}
		}
		
		public  java.util.Iterator iterator()
		{
			return (java.util.Iterator) iteratorFld_3.CallObject(this, typeof (java.util.Iterator), false);
		}
		
		/// <summary>
		/// For a leaf type the raw handle is wrapped directly, and a zero handle means Java
		/// returned null, so this returns null. Otherwise the library builds the proxy for the
		/// declared return type.
		/// </summary>
		public  java.lang.ObjectArray toArray()
		{
			if (toArrayFld_4.IsLeafType)
			{
				long _cmj_jneret = (long)(IntPtr)toArrayFld_4.CallObject(this);
				return _cmj_jneret == 0 ? null : new java.lang.ObjectArray(new JNIHandle(_cmj_jneret));
			}
			else
			{
				return (java.lang.ObjectArray) toArrayFld_4.CallObject(this, typeof (java.lang.ObjectArray), false);
			}
		}
		
		/// <summary>
		/// Follows Java's rule for toArray with an array argument: if a is long enough it is filled
		/// and returned, otherwise Java allocates a new array of the same runtime type.
		/// </summary>
		public  java.lang.ObjectArray toArray( java.lang.ObjectArray a )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(a))
			{
				if (toArrayFld_5.IsLeafType)
				{
					long _cmj_jneret = (long)(IntPtr)toArrayFld_5.CallObject(this, _cmj_jni_args);
					return _cmj_jneret == 0 ? null : new java.lang.ObjectArray(new JNIHandle(_cmj_jneret));
				}
				else
				{
					return (java.lang.ObjectArray) toArrayFld_5.CallObject(this, typeof (java.lang.ObjectArray), false, _cmj_jni_args);
				}
			}
		}
		
		public bool add( object o )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(o))
			{
				return addFld_6.CallBool(this, _cmj_jni_args);
			}
		}
		
		public bool remove( object o )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(o))
			{
				return removeFld_7.CallBool(this, _cmj_jni_args);
			}
		}
		
		public  bool containsAll( Collection c )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(c, typeof(Collection)))
			{
				return containsAllFld_8.CallBool(this, _cmj_jni_args);
			}
		}
		
		public  bool addAll( Collection c )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(c, typeof(Collection)))
			{
				return addAllFld_9.CallBool(this, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// Arguments are added in the order of the signature "(ILjava/util/Collection;)Z", index
		/// first, because JNI binds them by position.
		/// </summary>
		public  bool addAll( int index, Collection c )
		{
			jvalue[] _cmj_argarray = new jvalue[2];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(index).Add(c, typeof(Collection)))
			{
				return addAllFld_10.CallBool(this, _cmj_jni_args);
			}
		}
		
		public  bool removeAll( Collection c )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(c, typeof(Collection)))
			{
				return removeAllFld_11.CallBool(this, _cmj_jni_args);
			}
		}
		
		public  bool retainAll( Collection c )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(c, typeof(Collection)))
			{
				return retainAllFld_12.CallBool(this, _cmj_jni_args);
			}
		}
		
		public  void clear()
		{
			clearFld_13.CallVoid(this);
		}
		
		/// <summary>
		/// An index outside 0 to size()-1 makes Java throw IndexOutOfBoundsException inside the
		/// JVM.
		/// </summary>
		public  System.Object get( int index )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(index))
			{
				return (System.Object) getFld_14.CallObject(this, typeof (System.Object), false, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// Returns the element that was at index before the replacement, as Java's List.set does.
		/// </summary>
		public  System.Object set( int index, object element )
		{
			jvalue[] _cmj_argarray = new jvalue[2];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(index).Add(element))
			{
				return (System.Object) setFld_15.CallObject(this, typeof (System.Object), false, _cmj_jni_args);
			}
		}
		
		public  void add( int index, object element )
		{
			jvalue[] _cmj_argarray = new jvalue[2];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(index).Add(element))
			{
				addFld_16.CallVoid(this, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// C# overload resolution sends an int argument here, so remove(3) takes out the element at
		/// position 3, while remove((object)3) goes to remove(object) and takes out the first
		/// element equal to 3.
		/// </summary>
		public  System.Object remove( int index )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(index))
			{
				return (System.Object) removeFld_17.CallObject(this, typeof (System.Object), false, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// Returns -1 when o is absent, and otherwise the first matching position; lastIndexOf
		/// below gives the last one.
		/// </summary>
		public  int indexOf( object o )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(o))
			{
				return indexOfFld_18.CallInt(this, _cmj_jni_args);
			}
		}
		
		public  int lastIndexOf( object o )
		{
			jvalue[] _cmj_argarray = new jvalue[1];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(o))
			{
				return lastIndexOfFld_19.CallInt(this, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// The range takes fromIndex but not toIndex, so subList(1, 4) covers positions 1, 2 and 3.
		/// The returned List is a view backed by this list, and changes made through it reach the
		/// original.
		/// </summary>
		public  List subList( int fromIndex, int toIndex )
		{
			jvalue[] _cmj_argarray = new jvalue[2];
			using (JavaMethodArguments _cmj_jni_args = new JavaMethodArguments(_cmj_argarray).Add(fromIndex).Add(toIndex))
			{
				return (List) subListFld_20.CallObject(this, typeof (List), false, _cmj_jni_args);
			}
		}
		
		/// <summary>
		/// Supports C# foreach by handing the Java iterator descriptor to ProxyEnumerator, which
		/// walks the list through the JVM.
		/// </summary>
		public System.Collections.IEnumerator GetEnumerator()
		{
			return new ProxyEnumerator(this, mGetEnumerator);
		}
	}
}
