#pragma warning disable 1591

namespace java.util
{

	using System = global::System;

	/// <summary>
	/// Inherits isEmpty, contains, add(object) and the bulk operations from the collection proxy;
	/// only index-based members are added here.
	/// </summary>
	[global::Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
		JavaName="java.util.AbstractList", IsLeafType=false)]
	public abstract class AbstractList
		: global::java.util.AbstractCollection
		, global::java.util.List, global::java.util.Collection, global::java.lang.Iterable
	{
		
		#region Java peer class

		private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
		private static global::Codemesh.JuggerNET.JavaMethod addFld_0;
		private static global::Codemesh.JuggerNET.JavaMethod getFld_1;
		private static global::Codemesh.JuggerNET.JavaMethod setFld_2;
		private static global::Codemesh.JuggerNET.JavaMethod addFld_3;
		private static global::Codemesh.JuggerNET.JavaMethod removeFld_4;
		private static global::Codemesh.JuggerNET.JavaMethod indexOfFld_5;
		private static global::Codemesh.JuggerNET.JavaMethod lastIndexOfFld_6;
		private static global::Codemesh.JuggerNET.JavaMethod clearFld_7;
		private static global::Codemesh.JuggerNET.JavaMethod addAllFld_8;
		private static global::Codemesh.JuggerNET.JavaMethod iteratorFld_9;
		private static global::Codemesh.JuggerNET.JavaMethod subListFld_10;
		private static global::Codemesh.JuggerNET.JavaMethod sizeFld_11;
		
		static AbstractList()
		{
			// Registered under its own Java name, so the handles below resolve against
			// AbstractList rather than AbstractCollection.
			_cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/AbstractList", typeof(AbstractList), typeof(AbstractListImpl), null);
			addFld_0 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "add", "(Ljava/lang/Object;)Z");
			getFld_1 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "get", "(I)Ljava/lang/Object;");
			// Signature "(ILjava/lang/Object;)Ljava/lang/Object;": an int index, then the element,
			// returning the element it replaced.
			setFld_2 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "set", "(ILjava/lang/Object;)Ljava/lang/Object;");
			addFld_3 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "add", "(ILjava/lang/Object;)V");
			removeFld_4 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "remove", "(I)Ljava/lang/Object;");
			indexOfFld_5 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "indexOf", "(Ljava/lang/Object;)I");
			lastIndexOfFld_6 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "lastIndexOf", "(Ljava/lang/Object;)I");
			clearFld_7 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clear", "()V");
			addAllFld_8 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(ILjava/util/Collection;)Z");
			iteratorFld_9 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.util.Iterator), "iterator", "()Ljava/util/Iterator;");
			subListFld_10 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.util.List), "subList", "(II)Ljava/util/List;");
			sizeFld_11 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I");
			mGetEnumerator = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;");
		}		

		#endregion

		public AbstractList(global::Codemesh.JuggerNET.JNIHandle jobj)
			: base(jobj)
		{}
		

		/// <summary>
		/// Abstract here; AbstractListImpl forwards it to Java.
		/// </summary>
		public abstract object get(int index);

		public object set(int index, object element)
		{
			// Slot order must match the signature. For set(2, x), int 2 goes in slot 0 and x in
			// slot 1, and Java returns the element that was at index 2.
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[2];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(index).Add(element))
			{
				return setFld_2.CallObject(this, typeof(object), _jArgsObj);
			}
		}

		/// <summary>
		/// Returns void, unlike the inherited add(object) which returns bool; Java shifts the
		/// element at index and all later ones up by one.
		/// </summary>
		public void add(int index, object element)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[2];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(index).Add(element))
			{
				addFld_3.CallVoid(this, _jArgsObj);
			}
		}

		/// <summary>
		/// With an int argument, remove(3) resolves to this index version and returns the removed
		/// element. A boxed int typed as object resolves to the inherited remove(object) and
		/// removes by equality.
		/// </summary>
		public object remove(int index)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(index))
			{
				return removeFld_4.CallObject(this, typeof(object), _jArgsObj);
			}
		}

		/// <summary>
		/// Returns the first matching index, or -1 if the element is absent, as Java's List.indexOf
		/// does.
		/// </summary>
		public int indexOf(object o)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(o))
			{
				return indexOfFld_5.CallInt(this, _jArgsObj);
			}
		}

		public int lastIndexOf(object o)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(o))
			{
				return lastIndexOfFld_6.CallInt(this, _jArgsObj);
			}
		}

		/// <summary>
		/// Inserts the whole collection starting at index; the int is added first, matching
		/// "(ILjava/util/Collection;)Z".
		/// </summary>
		public bool addAll(int index, global::java.util.Collection c)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[2];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(index).Add(c, typeof(global::java.util.Collection)))
			{
				return addAllFld_8.CallBool(this, _jArgsObj);
			}
		}

		/// <summary>
		/// Overrides the abstract iterator from the collection proxy, so the concrete list type
		/// does not have to supply it.
		/// </summary>
		public override global::java.util.Iterator iterator()
		{
			return (global::java.util.Iterator) iteratorFld_9.CallObject(this, typeof(global::java.util.Iterator));
		}

		/// <summary>
		/// Half-open range as in Java: subList(1, 3) covers the elements at 1 and 2. Java returns a
		/// view, so changes made through it reach this list.
		/// </summary>
		public global::java.util.List subList(int fromIndex, int toIndex)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[2];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(fromIndex).Add(toIndex))
			{
				return (global::java.util.List) subListFld_10.CallObject(this, typeof(global::java.util.List), _jArgsObj);
			}
		}


		[global::Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
			JavaName=null, IsLeafType=true)]
		public class AbstractListImpl : global::java.util.AbstractList
		{		

			private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
			private static global::Codemesh.JuggerNET.JavaMethod sizeFld_0;
			private static global::Codemesh.JuggerNET.JavaMethod getFld_1;
			
			static AbstractListImpl()
			{
				_cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/AbstractList", typeof(AbstractList), typeof(AbstractListImpl), null);
				sizeFld_0 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I");
				getFld_1 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "get", "(I)Ljava/lang/Object;");
			}			

			public AbstractListImpl(global::Codemesh.JuggerNET.JNIHandle jobj)
				: base(jobj)
			{}
			

			/// <summary>
			/// Needed because size is still abstract, inherited unimplemented from
			/// AbstractCollection.
			/// </summary>
			public override int size()
			{
				return sizeFld_0.CallInt(this);
			}

			/// <summary>
			/// The index is packed as an int into a single slot; no bounds check is made on the
			/// .NET side.
			/// </summary>
			public override object get(int index)
			{
				global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
				using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
					new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(index))
				{
					return getFld_1.CallObject(this, typeof(object), _jArgsObj);
				}
			}


		}


		/// <summary>
		/// Set in the static constructor with the same iterator signature as the base class's
		/// field.
		/// </summary>
		private static global::Codemesh.JuggerNET.JavaMethod mGetEnumerator;


}

#pragma warning restore 1591

}
