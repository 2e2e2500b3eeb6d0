/*
 * Wraps a Java collection so .NET code can query and change it through the java.util.Collection
 * methods and also walk it with foreach. The static constructor binds each Java method once, and
 * the public methods forward through those handles. Single arguments are packed into a one-slot
 * block that is disposed in a finally. Enumeration uses a separate binding of iterator that only
 * GetEnumerator uses, and the toArray methods choose between a raw handle and a typed proxy
 * result.
 */
using System;
using System.Collections;
using Codemesh.JuggerNET;

namespace java.util {
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class CollectionImpl : JuggerNETProxyObject, Collection, java.lang.Iterable, IEnumerable {
        private static JavaClass _cmj_theClass;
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
        private static JavaMethod removeAllFld_10;
        private static JavaMethod retainAllFld_11;
        private static JavaMethod clearFld_12;
        private static JavaMethod mGetEnumerator;

        /// <summary>
        /// Registration must run before the bindings. Java iterator is bound twice: iteratorFld_3
        /// returns a typed Iterator proxy, while mGetEnumerator declares object as its return type
        /// for use by ProxyEnumerator.
        /// </summary>
        static CollectionImpl() {
            _cmj_theClass = JavaClass.RegisterClass("java/util/Collection",
                typeof( java.util.Collection), typeof(java.util.CollectionImpl), null);
            sizeFld_0 = new JavaMethod(_cmj_theClass, typeof( int), "size", "()I", false, false);
            isEmptyFld_1 = new JavaMethod(_cmj_theClass, typeof( bool), "isEmpty", "()Z", false, false);
            containsFld_2 = new JavaMethod(_cmj_theClass, typeof( bool), "contains", "(Ljava/lang/Object;)Z", false, false);
            iteratorFld_3 = new JavaMethod(_cmj_theClass, typeof( java.util.Iterator), "iterator", "()Ljava/util/Iterator;", false, false);
            toArrayFld_4 = new JavaMethod(_cmj_theClass, typeof( java.lang.ObjectArray), "toArray", "()[Ljava/lang/Object;", false, false);
            toArrayFld_5 = new JavaMethod(_cmj_theClass, typeof( java.lang.ObjectArray), "toArray", "([Ljava/lang/Object;)[Ljava/lang/Object;", false, false);
            addFld_6 = new JavaMethod(_cmj_theClass, typeof( bool), "add", "(Ljava/lang/Object;)Z", false, false);
            removeFld_7 = new JavaMethod(_cmj_theClass, typeof( bool), "remove", "(Ljava/lang/Object;)Z", false, false);
            containsAllFld_8 = new JavaMethod(_cmj_theClass, typeof( bool), "containsAll", "(Ljava/util/Collection;)Z", false, false);
            addAllFld_9 = new JavaMethod(_cmj_theClass, typeof( bool), "addAll", "(Ljava/util/Collection;)Z", false, false);
            removeAllFld_10 = new JavaMethod(_cmj_theClass, typeof( bool), "removeAll", "(Ljava/util/Collection;)Z", false, false);
            retainAllFld_11 = new JavaMethod(_cmj_theClass, typeof( bool), "retainAll", "(Ljava/util/Collection;)Z", false, false);
            clearFld_12 = new JavaMethod(_cmj_theClass, typeof( void), "clear", "()V", false, false);
            mGetEnumerator = new JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;", false, false);
        }

        public CollectionImpl(JNIHandle jobj) : base(jobj) {
        }
        /// <summary>
        /// Returns null when the object is not a Java Collection; otherwise it returns a fresh
        /// proxy over the reference from JObjectDuplicate.
        /// </summary>
        public static CollectionImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) {
                return new java.util.CollectionImpl(new JNIHandle((long)((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }

        public int size() {
            return    (int)sizeFld_0.CallInt(this);
        }

        public bool isEmpty() {
            return    (bool)isEmptyFld_1.CallBool(this);
        }

        /// <summary>
        /// The argument is added without a type, matching the Object parameter in the descriptor.
        /// Per the Collection contract, the match is decided by Java equals, not by .NET Equals.
        /// </summary>
        public bool contains(object o) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(o);
            try {
                return    (bool)containsFld_2.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        public java.util.Iterator iterator() {
            return    (java.util.Iterator)iteratorFld_3.CallObject(this, typeof(java.util.Iterator), false);
        }

        /// <summary>
        /// When the binding is a leaf type, the call yields the raw Java reference as an IntPtr.
        /// Zero means Java returned null and maps to null here; any other value is wrapped in a new
        /// ObjectArray. Otherwise the library converts the result to an ObjectArray proxy itself.
        /// </summary>
        public java.lang.ObjectArray toArray() {
            if (toArrayFld_4.IsLeafType) {
                long __rval = (long)(IntPtr)toArrayFld_4.CallObject(this);
                return (__rval == 0 ? null : new java.lang.ObjectArray(new JNIHandle(__rval)));
            } else {
                return    (java.lang.ObjectArray)toArrayFld_4.CallObject(this, typeof(java.lang.ObjectArray), false);
            }
        }

        /// <summary>
        /// Follows the same two paths as the no-argument form, with the array passed in one slot.
        /// Per the Collection contract, Java fills a when it is large enough and otherwise returns
        /// a new array, so the result may or may not be a.
        /// </summary>
        public java.lang.ObjectArray toArray(java.lang.ObjectArray a) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(a);
            try {
                if (toArrayFld_5.IsLeafType) {
                    long __rval = (long)(IntPtr)toArrayFld_5.CallObject(this, __cmjProxyCallParms);
                    return (__rval == 0 ? null : new java.lang.ObjectArray(new JNIHandle(__rval)));
                } else {
                    return    (java.lang.ObjectArray)toArrayFld_5.CallObject(this, typeof(java.lang.ObjectArray), false, __cmjProxyCallParms);
                }
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Returns Java's answer, which is false when the collection did not change, such as when
        /// adding a duplicate to a set.
        /// </summary>
        public bool add(object o) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(o);
            try {
                return    (bool)addFld_6.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Java returns true when a matching element was removed and false when none was found.
        /// </summary>
        public bool remove(object o) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(o);
            try {
                return    (bool)removeFld_7.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// In this method and the three after it, c goes in as a Collection-typed argument to match
        /// the descriptor. addAll, removeAll and retainAll return true when Java reports a change;
        /// containsAll reports whether every element of c is present.
        /// </summary>
        public bool containsAll(java.util.Collection c) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(c, typeof(java.util.Collection));
            try {
                return    (bool)containsAllFld_8.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        public bool addAll(java.util.Collection c) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(c, typeof(java.util.Collection));
            try {
                return    (bool)addAllFld_9.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        public bool removeAll(java.util.Collection c) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(c, typeof(java.util.Collection));
            try {
                return    (bool)removeAllFld_10.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Keeps only the elements also in c. An empty c therefore clears this collection, and the
        /// call returns true if anything was removed.
        /// </summary>
        public bool retainAll(java.util.Collection c) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(c, typeof(java.util.Collection));
            try {
                return    (bool)retainAllFld_11.CallBool(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        public void clear() {
            clearFld_12.CallVoid(this);
        }

        /// <summary>
        /// Each call builds a new ProxyEnumerator from this collection and the iterator binding,
        /// which is what lets foreach walk the Java elements.
        /// </summary>
        public IEnumerator GetEnumerator() { return new ProxyEnumerator(this, mGetEnumerator); }

    } // class

} // package
