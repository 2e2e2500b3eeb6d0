/*
 * Proxies the Java class java.util.AbstractSet so .NET code can hold and call set instances that
 * live in the JVM. The abstract AbstractSet registers the Java class name together with the nested
 * AbstractSetImpl. AbstractSetImpl is the only concrete type here, so it is the one that wraps a
 * JNI handle. It implements iterator and size by calling the Java methods through bound JavaMethod
 * descriptors.
 */
using System;
using Codemesh.JuggerNET;

namespace java.util {
	[JuggerNETProxyType(IsLeafType = false, CodegenVersion = "3.3.13.2612", JavaName = "java.util.AbstractSet")]
	public abstract class AbstractSet : AbstractCollection, Set
	{
		private static JavaClass    _cmj_theClass = JavaClass.RegisterClass( "java/util/AbstractSet", typeof(java.util.AbstractSet), typeof(java.util.AbstractSet.AbstractSetImpl));
		private static JavaMethod	  removeAllFld_0 = new JavaMethod(_cmj_theClass, typeof(bool), "removeAll", "(Ljava/util/Collection;)Z", false, false);
		private static JavaMethod	  iteratorFld_1 = new JavaMethod(_cmj_theClass, typeof(java.util.Iterator), "iterator", "()Ljava/util/Iterator;", false, false);
		private static JavaMethod	  sizeFld_2 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
		private static JavaMethod mGetEnumerator = new JavaMethod(_cmj_theClass, typeof(System.Object), "iterator", "()Ljava/util/Iterator;", false, false);
		public AbstractSet(JNIHandle jobj) : base(jobj) {}

		[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
		public class AbstractSetImpl : AbstractSet
		{
			private static JavaClass    _cmj_theClass = JavaClass.RegisterClass( "java/util/AbstractSet", typeof(java.util.AbstractSet), typeof(java.util.AbstractSet.AbstractSetImpl));
			private static JavaMethod	  iteratorFld_0 = new JavaMethod(_cmj_theClass, typeof(java.util.Iterator), "iterator", "()Ljava/util/Iterator;", false, false);
			private static JavaMethod	  sizeFld_1 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
			public AbstractSetImpl(JNIHandle jobj) : base(jobj) {}
			/// <summary>
			/// Calls Java iterator() on the wrapped object, asks for the result as an Iterator
			/// proxy, and casts it through object to the interface.
			/// </summary>
			public override java.util.Iterator iterator()
			{
				return (java.util.Iterator)(object)iteratorFld_0.CallObject(this, typeof(java.util.Iterator), false);
			}

			public override int size()
			{
				return sizeFld_1.CallInt(this);
			}
		}
	}
}
