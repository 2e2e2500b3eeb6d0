/*
 * Lets .NET code work with a Java abstract collection object through a JNI handle: each member
 * forwards to the Java method of the same name and converts the result back. The static
 * constructor registers the Java class and builds one method handle per Java signature, and it
 * runs before any instance call. Each wrapper then packs its arguments into a jvalue array, calls
 * through the matching handle and disposes the argument holder. The nested concrete type supplies
 * the two abstract members, iterator and size, and GetEnumerator adapts the Java iterator so
 * foreach works. Warning 1591 for public members without XML doc comments is turned off here and
 * restored at the end.
 */
#pragma warning disable 1591

namespace java.util
{

	using System = global::System;

	/// <summary>
	/// Abstract proxy with no instance fields of its own: every call reads or changes the Java
	/// object behind the handle passed to the constructor.
	/// </summary>
	[global::Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
		JavaName="java.util.AbstractCollection", IsLeafType=false)]
	public abstract class AbstractCollection
		: global::java.lang.Object
		, global::java.util.Collection, global::java.lang.Iterable
	{
		
		#region Java peer class

		/// <summary>
		/// Shared by all instances; set once in the static constructor and passed to every method
		/// handle so lookups resolve against java/util/AbstractCollection.
		/// </summary>
		private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
		private static global::Codemesh.JuggerNET.JavaMethod iteratorFld_0;
		private static global::Codemesh.JuggerNET.JavaMethod sizeFld_1;
		private static global::Codemesh.JuggerNET.JavaMethod isEmptyFld_2;
		private static global::Codemesh.JuggerNET.JavaMethod containsFld_3;
		private static global::Codemesh.JuggerNET.JavaMethod toArrayFld_4;
		private static global::Codemesh.JuggerNET.JavaMethod toArrayFld_5;
		private static global::Codemesh.JuggerNET.JavaMethod addFld_6;
		private static global::Codemesh.JuggerNET.JavaMethod removeFld_7;
		private static global::Codemesh.JuggerNET.JavaMethod containsAllFld_8;
		private static global::Codemesh.JuggerNET.JavaMethod addAllFld_9;
		private static global::Codemesh.JuggerNET.JavaMethod removeAllFld_10;
		private static global::Codemesh.JuggerNET.JavaMethod retainAllFld_11;
		private static global::Codemesh.JuggerNET.JavaMethod clearFld_12;
		
		static AbstractCollection()
		{
			// Pairs the Java class name with this abstract type and with the nested concrete type,
			// which can be constructed where an abstract proxy cannot.
			_cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/AbstractCollection", typeof(AbstractCollection), typeof(AbstractCollectionImpl), null);
			// Each handle binds a Java name to its JNI signature, e.g. "(Ljava/lang/Object;)Z"
			// takes one object and returns a boolean; the two toArray handles differ only by
			// signature, which is how the overloads are told apart.
			iteratorFld_0 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.util.Iterator), "iterator", "()Ljava/util/Iterator;");
			sizeFld_1 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I");
			isEmptyFld_2 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z");
			containsFld_3 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "contains", "(Ljava/lang/Object;)Z");
			toArrayFld_4 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.lang.ObjectArray), "toArray", "()[Ljava/lang/Object;");
			toArrayFld_5 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.lang.ObjectArray), "toArray", "([Ljava/lang/Object;)[Ljava/lang/Object;");
			addFld_6 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "add", "(Ljava/lang/Object;)Z");
			removeFld_7 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "remove", "(Ljava/lang/Object;)Z");
			containsAllFld_8 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "containsAll", "(Ljava/util/Collection;)Z");
			addAllFld_9 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(Ljava/util/Collection;)Z");
			removeAllFld_10 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "removeAll", "(Ljava/util/Collection;)Z");
			retainAllFld_11 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "retainAll", "(Ljava/util/Collection;)Z");
			clearFld_12 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clear", "()V");
			// A second handle on iterator, typed as object, used only by GetEnumerator.
			mGetEnumerator = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;");
		}		

		#endregion

		/// <summary>
		/// Passes the handle of an existing Java object to the base proxy; every later call is made
		/// on that object.
		/// </summary>
		public AbstractCollection(global::Codemesh.JuggerNET.JNIHandle jobj)
			: base(jobj)
		{}
		

		/// <summary>
		/// Left abstract; the nested concrete type and AbstractList forward it to Java.
		/// </summary>
		public abstract global::java.util.Iterator iterator();

		public abstract int size();

		public bool isEmpty()
		{
			return isEmptyFld_2.CallBool(this);
		}

		public bool contains(object o)
		{
			// One jvalue slot per Java parameter, filled in order by Add; the using block disposes
			// the argument holder when the call returns, even if it throws.
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(o))
			{
				return containsFld_3.CallBool(this, _jArgsObj);
			}
		}

		public global::java.lang.ObjectArray toArray()
		{
			// On the leaf path CallObject yields the raw handle as a long: 0 becomes null and
			// anything else is wrapped in a new ObjectArray. Otherwise the runtime converts the
			// result to the requested type.
			if(toArrayFld_4.IsLeafType)
			{
				// optimized
				long _jlongObj = (long) toArrayFld_4.CallObject(this);
				return _jlongObj==0 ? null : new global::java.lang.ObjectArray(new global::Codemesh.JuggerNET.JNIHandle(_jlongObj));
			}
			else return (global::java.lang.ObjectArray) toArrayFld_4.CallObject(this, typeof(global::java.lang.ObjectArray));
		}

		/// <summary>
		/// Java fills and returns a when it is large enough, and otherwise returns a new array of
		/// the same runtime type. The result is wrapped again, so it may not be the same .NET
		/// object as a.
		/// </summary>
		public global::java.lang.ObjectArray toArray(global::java.lang.ObjectArray a)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(a))
			{
				if(toArrayFld_5.IsLeafType)
				{
					// optimized
					long _jlongObj = (long) toArrayFld_5.CallObject(this, _jArgsObj);
					return _jlongObj==0 ? null : new global::java.lang.ObjectArray(new global::Codemesh.JuggerNET.JNIHandle(_jlongObj));
				}
				return (global::java.lang.ObjectArray) toArrayFld_5.CallObject(this, typeof(global::java.lang.ObjectArray), _jArgsObj);
			}
		}

		public bool add(object o)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(o))
			{
				return addFld_6.CallBool(this, _jArgsObj);
			}
		}

		public bool remove(object o)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(o))
			{
				return removeFld_7.CallBool(this, _jArgsObj);
			}
		}

		public bool containsAll(global::java.util.Collection c)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(c, typeof(global::java.util.Collection)))
			{
				return containsAllFld_8.CallBool(this, _jArgsObj);
			}
		}

		public bool addAll(global::java.util.Collection c)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(c, typeof(global::java.util.Collection)))
			{
				return addAllFld_9.CallBool(this, _jArgsObj);
			}
		}

		public bool removeAll(global::java.util.Collection c)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(c, typeof(global::java.util.Collection)))
			{
				return removeAllFld_10.CallBool(this, _jArgsObj);
			}
		}

		/// <summary>
		/// As with addAll and removeAll, the result is true only if the Java collection changed.
		/// </summary>
		public bool retainAll(global::java.util.Collection c)
		{
			global::Codemesh.JuggerNET.jvalue[] _jargs = new global::Codemesh.JuggerNET.jvalue[1];
			using(global::Codemesh.JuggerNET.JavaMethodArguments _jArgsObj = 
				new global::Codemesh.JuggerNET.JavaMethodArguments(_jargs).Add(c, typeof(global::java.util.Collection)))
			{
				return retainAllFld_11.CallBool(this, _jArgsObj);
			}
		}

		public void clear()
		{
			clearFld_12.CallVoid(this);
		}


		/// <summary>
		/// Concrete proxy for Java objects known only as AbstractCollection; it forwards the two
		/// members the outer class leaves abstract.
		/// </summary>
		[global::Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
			JavaName=null, IsLeafType=true)]
		public class AbstractCollectionImpl : global::java.util.AbstractCollection
		{		

			private static global::Codemesh.JuggerNET.JavaClass _cmj_theClass;
			private static global::Codemesh.JuggerNET.JavaMethod iteratorFld_0;
			private static global::Codemesh.JuggerNET.JavaMethod sizeFld_1;
			
			static AbstractCollectionImpl()
			{
				// Registers the same Java class and type pair as the outer static constructor, but
				// keeps its own class and method handles.
				_cmj_theClass = global::Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/AbstractCollection", typeof(AbstractCollection), typeof(AbstractCollectionImpl), null);
				iteratorFld_0 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.util.Iterator), "iterator", "()Ljava/util/Iterator;");
				sizeFld_1 = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I");
			}			

			public AbstractCollectionImpl(global::Codemesh.JuggerNET.JNIHandle jobj)
				: base(jobj)
			{}
			

			public override global::java.util.Iterator iterator()
			{
				return (global::java.util.Iterator) iteratorFld_0.CallObject(this, typeof(global::java.util.Iterator));
			}

			public override int size()
			{
				return sizeFld_1.CallInt(this);
			}


		}


		/// <summary>
		/// Set in the outer static constructor and handed to ProxyEnumerator by GetEnumerator.
		/// </summary>
		private static global::Codemesh.JuggerNET.JavaMethod mGetEnumerator;

		/// <summary>
		/// Lets foreach walk the Java collection; each call builds a fresh ProxyEnumerator from
		/// this proxy and the iterator handle.
		/// </summary>
		public System.Collections.IEnumerator GetEnumerator()
		{
			return new global::Codemesh.JuggerNET.ProxyEnumerator(this, mGetEnumerator);
		}


}

#pragma warning restore 1591

}
