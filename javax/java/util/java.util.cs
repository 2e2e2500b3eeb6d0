/*
 * Wraps a Java ArrayList for .NET callers: the constructors create the Java list, and the wrapped
 * methods forward size, element reads, capacity changes and cloning to it. The static constructor
 * binds every constructor and method by name and JNI signature before any instance exists. Each
 * call then passes this proxy as the target and converts the Java result back. Elements come back
 * as System.Object, so callers cast them to the proxy type they expect.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET; 
using java.util;
using java.lang;

namespace java.util
{
// package java.util
	[JuggerNETProxyTypeAttribute(IsLeafType = true,
				     CodegenVersion = "3.3.13.2612",
				     JavaName = "java.util.ArrayList")]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("bd8c2bf6-4e4b-4734-9a52-ff2784a96fba")]
	public class ArrayList : AbstractList, List, Collection, java.lang.Iterable, RandomAccess, java.lang.Cloneable, java.io.Serializable, System.Collections.IEnumerable {
		
		/// <summary>
		/// Registration has to come first, because every JavaMethod below is bound against
		/// _cmj_theClass.
		/// </summary>
		static ArrayList() {
			_cmj_theClass = JavaClass.RegisterClass("java/util/ArrayList",
								typeof(ArrayList));
			// There are three constructor overloads: "(I)V" takes an int capacity, "()V" takes
			// nothing, and "(Ljava/util/Collection;)V" takes a collection whose elements are
			// copied into the new list.
			ArrayListFld_0 = new JavaMethod(_cmj_theClass,
							typeof (ArrayList),
							"<init>",
							"(I)V",
							false, false);
			ArrayListFld_1 = new JavaMethod(_cmj_theClass,
							typeof (ArrayList),
							"<init>",
							"()V",
							false, false);
			ArrayListFld_2 = new JavaMethod(_cmj_theClass,
							typeof (ArrayList),
							"<init>",
							"(Ljava/util/Collection;)V",
							false, false);
			trimToSizeFld_3 = new JavaMethod(_cmj_theClass,
							 typeof (void),
							 "trimToSize",
							 "()V",
							 false, false);
			ensureCapacityFld_4 = new JavaMethod(_cmj_theClass,
							     typeof (void),
							     "ensureCapacity",
							     "(I)V",
							     false, false);
			sizeFld_5 = new JavaMethod(_cmj_theClass,
						   typeof (System.Int32),
						   "size",
						   "()I",
						   false, false);
			isEmptyFld_6 = new JavaMethod(_cmj_theClass,
						      typeof (System.Boolean),
						      "isEmpty",
						      "()Z",
						      false, false);
			containsFld_7 = new JavaMethod(_cmj_theClass,
						       typeof (System.Boolean),
						       "contains",
						       "(Ljava/lang/Object;)Z",
						       false, false);
			indexOfFld_8 = new JavaMethod(_cmj_theClass,
						      typeof (System.Int32),
						      "indexOf",
						      "(Ljava/lang/Object;)I",
						      false, false);
			lastIndexOfFld_9 = new JavaMethod(_cmj_theClass,
							  typeof (System.Int32),
							  "lastIndexOf",
							  "(Ljava/lang/Object;)I",
							  false, false);
			cloneFld_10 = new JavaMethod(_cmj_theClass,
						     typeof (System.Object),
						     "clone",
						     "()Ljava/lang/Object;",
						     false, false);
			toArrayFld_11 = new JavaMethod(_cmj_theClass,
						       typeof (ObjectArray),
						       "toArray",
						       "()[Ljava/lang/Object;",
						       false, false);
			toArrayFld_12 = new JavaMethod(_cmj_theClass,
						       typeof (ObjectArray),
						       "toArray",
						       "([Ljava/lang/Object;)[Ljava/lang/Object;",
						       false, false);
			// "(I)Ljava/lang/Object;" takes an int index and returns an Object. The .NET return
			// type is System.Object because Java erases the element type.
			getFld_13 = new JavaMethod(_cmj_theClass,
						   typeof (System.Object),
						   "get",
						   "(I)Ljava/lang/Object;",
						   false, false);
			setFld_14 = new JavaMethod(_cmj_theClass,
						   typeof (System.Object),
						   "set",
						   "(ILjava/lang/Object;)Ljava/lang/Object;",
						   false, false);
			addFld_15 = new JavaMethod(_cmj_theClass,
						   typeof (System.Boolean),
						   "add",
						   "(Ljava/lang/Object;)Z",
						   false, false);
			addFld_16 = new JavaMethod(_cmj_theClass,
						   typeof (void),
						   "add",
						   "(ILjava/lang/Object;)V",
						   false, false);
			removeFld_17 = new JavaMethod(_cmj_theClass,
						      typeof (System.Object),
						      "remove",
						      "(I)Ljava/lang/Object;",
						      false, false);
			removeFld_18 = new JavaMethod(_cmj_theClass,
						      typeof (System.Boolean),
						      "remove",
						      "(Ljava/lang/Object;)Z",
						      false, false);
			clearFld_19 = new JavaMethod(_cmj_theClass,
						     typeof (void),
						     "clear",
						     "()V",
						     false, false);
			addAllFld_20 = new JavaMethod(_cmj_theClass,
						      typeof (System.Boolean),
						      "addAll",
						      "(Ljava/util/Collection;)Z",
						      false, false);
			addAllFld_21 = new JavaMethod(_cmj_theClass,
						      typeof (System.Boolean),
						      "addAll",
						      "(ILjava/util/Collection;)Z",
						      false, false);
			mGetEnumerator = new JavaMethod(_cmj_theClass,
							typeof(System.Object),
							"iterator",
							"()Ljava/util/Iterator;",
							false, false);
		 }
		
		
		// Constructors
		//
		public ArrayList (JNIHandle jobj) : base (jobj) {}
		/// <summary>
		/// Java rejects a negative capacity. Capacity is not size: new ArrayList(10).size() is 0
		/// until elements are added.
		/// </summary>
		public ArrayList (System.Int32 initialCapacity) : base (JNIHandle.NULL)
		
		{
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add (initialCapacity))
				JObject = (long)(IntPtr)(ArrayListFld_0.CallObject((JavaProxy)this, jargs));
		}
		public ArrayList () : base (JNIHandle.NULL)
		
		{
			// With no arguments there is no jvalue block, and the bound constructor is called with
			// the proxy alone.
			JObject = (long)(IntPtr)(ArrayListFld_1.CallObject((JavaProxy)this));
		}
		public ArrayList (Collection c) : base (JNIHandle.NULL)
		
		{
			jvalue[] args = new jvalue [1];
			// Passing typeof(Collection) makes the bridge marshal the argument as the Collection
			// interface that the Java signature expects. Java copies the elements at this point,
			// so later additions to or removals from c do not reach this list.
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)c, typeof(Collection)))
				JObject = (long)(IntPtr)(ArrayListFld_2.CallObject((JavaProxy)this, jargs));
		}
				
	
		// Methods
		//
		public void trimToSize () {
			// Shrinks the Java list's capacity to its current size; the contents and size() stay
			// the same.
			trimToSizeFld_3.CallVoid ((JavaProxy)this);
		}
		public void ensureCapacity (System.Int32 minCapacity) {
			// Unlike the other wrappers, this passes the int straight to CallVoid without a
			// JavaMethodArguments block. Java only grows capacity here, so a value at or below the
			// current capacity has no effect.
			ensureCapacityFld_4.CallVoid ((JavaProxy)this
							,minCapacity);
		}
		public override System.Int32 size () {
			// Counts elements, not capacity. It overrides the AbstractList member so that calls
			// made through the base type also reach the Java list.
			return sizeFld_5.CallInt ((JavaProxy)this);
		}
		public System.Object clone () {
			// Java makes a shallow copy: both lists hold the same element objects, so changing an
			// element through one list shows in the other, while adding or removing elements does
			// not.
			return cloneFld_10.CallObject ((JavaProxy)this
							,typeof(System.Object), false);
		}
		public override System.Object get (System.Int32 index) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add (index)) {
				// Valid indexes run from 0 to size() - 1; on a list of 3, get(3) makes Java throw
				// IndexOutOfBoundsException.
				return getFld_13.CallObject((JavaProxy)this,typeof(System.Object), false,jargs);
			}
		}
		
		// Static construction support
		//
		static JavaClass _cmj_theClass;
		/// <summary>
		/// These bound handles are filled only by the static constructor and shared by all
		/// ArrayList proxies.
		/// </summary>
		static JavaMethod ArrayListFld_0;
		static JavaMethod ArrayListFld_1;
		static JavaMethod ArrayListFld_2;
		static JavaMethod trimToSizeFld_3;
		static JavaMethod ensureCapacityFld_4;
		static JavaMethod sizeFld_5;
		static JavaMethod isEmptyFld_6;
		static JavaMethod containsFld_7;
		static JavaMethod indexOfFld_8;
		static JavaMethod lastIndexOfFld_9;
		static JavaMethod cloneFld_10;
		static JavaMethod toArrayFld_11;
		static JavaMethod toArrayFld_12;
		static JavaMethod getFld_13;
		static JavaMethod setFld_14;
		static JavaMethod addFld_15;
		static JavaMethod addFld_16;
		static JavaMethod removeFld_17;
		static JavaMethod removeFld_18;
		static JavaMethod clearFld_19;
		static JavaMethod addAllFld_20;
		static JavaMethod addAllFld_21;
		static JavaMethod mGetEnumerator;
	}
}
