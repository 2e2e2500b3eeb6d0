/*
 * Forwards every operation on a .NET `Vector` to a Java `java.util.Vector` object through the
 * JuggerNET bridge. The static constructor registers the Java class once and binds each Java
 * method, by name and JNI descriptor, to a read-only `JavaMethod` field that all instances share.
 * Each instance then holds only the Java object handle in `JObject`, which is either passed in or
 * produced by a Java constructor call. Each member packs its arguments into `jvalue` slots, calls
 * the bound method on that handle, and returns the result as an `int`, a `bool`, an `object` or a
 * proxy type. The handle has to be set before any member is used, because every call is made on
 * it.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace java.util
{
    /// <summary>
    /// Besides the Java list interfaces, the class implements `System.Collections.IEnumerable`, and
    /// `mGetEnumerator` is bound to the Java `iterator` method. `ClassInterface(AutoDual)` and the
    /// fixed `Guid` give the type a stable COM identity.
    /// </summary>
    [JuggerNETProxyType(CodegenVersion = "3.3.13.2612", JavaName = "java.util.Vector", IsLeafType = true),
        GuidAttribute("37ee05d4-4e4b-4734-9a52-ff2784a96fba"),
        ClassInterface(ClassInterfaceType.AutoDual)]
    public class Vector :
        java.util.AbstractList,
        java.util.List,
        java.util.Collection,
        java.lang.Iterable,
        java.util.RandomAccess,
        java.lang.Cloneable,
        java.io.Serializable,
        System.Collections.IEnumerable
    {
        /// <summary>
        /// Registered Java class that every method binding below is resolved against. It has to
        /// exist before any `JavaMethod` field is created.
        /// </summary>
        private static readonly JavaClass _cmj_theClass;
        /// <summary>
        /// The four `VectorFld_*` bindings are the Java constructors, all named `&lt;init&gt;`.
        /// They are told apart only by their descriptors: two ints, one int, no arguments, or a
        /// `Collection`.
        /// </summary>
        private static readonly JavaMethod VectorFld_0;
        private static readonly JavaMethod VectorFld_1;
        private static readonly JavaMethod VectorFld_2;
        private static readonly JavaMethod VectorFld_3;
        private static readonly JavaMethod copyIntoFld_4;
        private static readonly JavaMethod trimToSizeFld_5;
        private static readonly JavaMethod ensureCapacityFld_6;
        private static readonly JavaMethod setSizeFld_7;
        private static readonly JavaMethod capacityFld_8;
        private static readonly JavaMethod sizeFld_9;
        private static readonly JavaMethod isEmptyFld_10;
        private static readonly JavaMethod elementsFld_11;
        private static readonly JavaMethod containsFld_12;
        private static readonly JavaMethod indexOfFld_13;
        private static readonly JavaMethod indexOfFld_14;
        private static readonly JavaMethod lastIndexOfFld_15;
        private static readonly JavaMethod lastIndexOfFld_16;
        private static readonly JavaMethod elementAtFld_17;
        private static readonly JavaMethod firstElementFld_18;
        private static readonly JavaMethod lastElementFld_19;
        private static readonly JavaMethod setElementAtFld_20;
        private static readonly JavaMethod removeElementAtFld_21;
        private static readonly JavaMethod insertElementAtFld_22;
        private static readonly JavaMethod addElementFld_23;
        private static readonly JavaMethod removeElementFld_24;
        private static readonly JavaMethod removeAllElementsFld_25;
        private static readonly JavaMethod cloneFld_26;
        private static readonly JavaMethod toArrayFld_27;
        private static readonly JavaMethod toArrayFld_28;
        private static readonly JavaMethod getFld_29;
        private static readonly JavaMethod setFld_30;
        private static readonly JavaMethod addFld_31;
        private static readonly JavaMethod removeFld_32;
        private static readonly JavaMethod addFld_33;
        private static readonly JavaMethod removeFld_34;
        private static readonly JavaMethod clearFld_35;
        private static readonly JavaMethod containsAllFld_36;
        private static readonly JavaMethod addAllFld_37;
        private static readonly JavaMethod removeAllFld_38;
        private static readonly JavaMethod retainAllFld_39;
        private static readonly JavaMethod addAllFld_40;
        private static readonly JavaMethod subListFld_41;
        /// <summary>
        /// Bound to Java `iterator()`, which returns a `java.util.Iterator`, although the result
        /// type is declared as `object`.
        /// </summary>
        private static readonly JavaMethod mGetEnumerator;
        /// <summary>
        /// Runs once per AppDomain before any member is used. If a lookup fails here, the type
        /// cannot be initialized and no `Vector` can be created.
        /// </summary>
        static Vector()
        {
            // Registration comes first because every later `JavaMethod` takes `_cmj_theClass`.
            _cmj_theClass = JavaClass.RegisterClass("java/util/Vector", typeof(Vector));
            // Descriptor `(II)V` means two int parameters and a void return, which is the JNI form
            // for a constructor.
            VectorFld_0 = new JavaMethod(_cmj_theClass, typeof(Vector), "<init>", "(II)V", false, false);
            VectorFld_1 = new JavaMethod(_cmj_theClass, typeof(Vector), "<init>", "(I)V", false, false);
            VectorFld_2 = new JavaMethod(_cmj_theClass, typeof(Vector), "<init>", "()V", false, false);
            VectorFld_3 = new JavaMethod(_cmj_theClass, typeof(Vector), "<init>", "(Ljava/util/Collection;)V", false, false);
            // Each descriptor must match the Java method exactly. For example,
            // `(Ljava/lang/Object;I)I` means an Object and an int, returning an int. A wrong
            // descriptor makes the lookup for that method fail.
            copyIntoFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "copyInto", "([Ljava/lang/Object;)V", false, false);
            trimToSizeFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "trimToSize", "()V", false, false);
            ensureCapacityFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "ensureCapacity", "(I)V", false, false);
            setSizeFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "setSize", "(I)V", false, false);
            capacityFld_8 = new JavaMethod(_cmj_theClass, typeof(int), "capacity", "()I", false, false);
            sizeFld_9 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
            isEmptyFld_10 = new JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
            elementsFld_11 = new JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "elements", "()Ljava/util/Enumeration;", false, false);
            containsFld_12 = new JavaMethod(_cmj_theClass, typeof(bool), "contains", "(Ljava/lang/Object;)Z", false, false);
            indexOfFld_13 = new JavaMethod(_cmj_theClass, typeof(int), "indexOf", "(Ljava/lang/Object;)I", false, false);
            indexOfFld_14 = new JavaMethod(_cmj_theClass, typeof(int), "indexOf", "(Ljava/lang/Object;I)I", false, false);
            lastIndexOfFld_15 = new JavaMethod(_cmj_theClass, typeof(int), "lastIndexOf", "(Ljava/lang/Object;)I", false, false);
            lastIndexOfFld_16 = new JavaMethod(_cmj_theClass, typeof(int), "lastIndexOf", "(Ljava/lang/Object;I)I", false, false);
            elementAtFld_17 = new JavaMethod(_cmj_theClass, typeof(object), "elementAt", "(I)Ljava/lang/Object;", false, false);
            firstElementFld_18 = new JavaMethod(_cmj_theClass, typeof(object), "firstElement", "()Ljava/lang/Object;", false, false);
            lastElementFld_19 = new JavaMethod(_cmj_theClass, typeof(object), "lastElement", "()Ljava/lang/Object;", false, false);
            setElementAtFld_20 = new JavaMethod(_cmj_theClass, typeof(void), "setElementAt", "(Ljava/lang/Object;I)V", false, false);
            removeElementAtFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "removeElementAt", "(I)V", false, false);
            insertElementAtFld_22 = new JavaMethod(_cmj_theClass, typeof(void), "insertElementAt", "(Ljava/lang/Object;I)V", false, false);
            addElementFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "addElement", "(Ljava/lang/Object;)V", false, false);
            removeElementFld_24 = new JavaMethod(_cmj_theClass, typeof(bool), "removeElement", "(Ljava/lang/Object;)Z", false, false);
            removeAllElementsFld_25 = new JavaMethod(_cmj_theClass, typeof(void), "removeAllElements", "()V", false, false);
            cloneFld_26 = new JavaMethod(_cmj_theClass, typeof(object), "clone", "()Ljava/lang/Object;", false, false);
            toArrayFld_27 = new JavaMethod(_cmj_theClass, typeof(java.lang.ObjectArray), "toArray", "()[Ljava/lang/Object;", false, false);
            toArrayFld_28 = new JavaMethod(_cmj_theClass, typeof(java.lang.ObjectArray), "toArray", "([Ljava/lang/Object;)[Ljava/lang/Object;", false, false);
            getFld_29 = new JavaMethod(_cmj_theClass, typeof(object), "get", "(I)Ljava/lang/Object;", false, false);
            setFld_30 = new JavaMethod(_cmj_theClass, typeof(object), "set", "(ILjava/lang/Object;)Ljava/lang/Object;", false, false);
            addFld_31 = new JavaMethod(_cmj_theClass, typeof(bool), "add", "(Ljava/lang/Object;)Z", false, false);
            removeFld_32 = new JavaMethod(_cmj_theClass, typeof(bool), "remove", "(Ljava/lang/Object;)Z", false, false);
            addFld_33 = new JavaMethod(_cmj_theClass, typeof(void), "add", "(ILjava/lang/Object;)V", false, false);
            removeFld_34 = new JavaMethod(_cmj_theClass, typeof(object), "remove", "(I)Ljava/lang/Object;", false, false);
            clearFld_35 = new JavaMethod(_cmj_theClass, typeof(void), "clear", "()V", false, false);
            containsAllFld_36 = new JavaMethod(_cmj_theClass, typeof(bool), "containsAll", "(Ljava/util/Collection;)Z", false, false);
            addAllFld_37 = new JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(Ljava/util/Collection;)Z", false, false);
            removeAllFld_38 = new JavaMethod(_cmj_theClass, typeof(bool), "removeAll", "(Ljava/util/Collection;)Z", false, false);
            retainAllFld_39 = new JavaMethod(_cmj_theClass, typeof(bool), "retainAll", "(Ljava/util/Collection;)Z", false, false);
            addAllFld_40 = new JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(ILjava/util/Collection;)Z", false, false);
            subListFld_41 = new JavaMethod(_cmj_theClass, typeof(java.util.List), "subList", "(II)Ljava/util/List;", false, false);
            mGetEnumerator = new JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;", false, false);
        }

        /// <summary>
        /// Wraps a handle that already refers to a Java vector, for example one returned by another
        /// call. No Java constructor runs.
        /// </summary>
        public Vector(JNIHandle jobj)
            : base(jobj)
        {
        }

        /// <summary>
        /// The Java vector starts with room for `initialCapacity` elements and grows by
        /// `capacityIncrement` each time it fills up. With (10, 5), adding an 11th element raises
        /// `capacity()` from 10 to 15.
        /// </summary>
        public Vector(int initialCapacity, int capacityIncrement)
            : base(JNIHandle.NULL)
        {
            // One `jvalue` slot per argument. The `Add` calls must follow the descriptor's order,
            // here the capacity and then the increment.
            jvalue[] tmp0 = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(initialCapacity).
                Add(capacityIncrement))
            {
                // The base is built with a null handle and the real handle is assigned only after
                // the Java constructor returns. If the call throws, `JObject` is never set.
                JObject = VectorFld_0.CallObject(this, args);
            }
        }

        /// <summary>
        /// Uses the Java default growth policy, with only the starting capacity chosen.
        /// </summary>
        public Vector(int initialCapacity)
            : base(JNIHandle.NULL)
        {
            jvalue[] tmp0 = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(initialCapacity))
            {
                JObject = VectorFld_1.CallObject(this, args);
            }
        }

        /// <summary>
        /// Creates an empty Java vector with the Java default capacity.
        /// </summary>
        public Vector()
            : base(JNIHandle.NULL)
        {
            JObject = VectorFld_2.CallObject(this);
        }

        /// <summary>
        /// Copies the elements of `c` into a new Java vector. The argument is marshalled as a
        /// `java.util.Collection`, so the descriptor `(Ljava/util/Collection;)V` resolves.
        /// </summary>
        public Vector(Collection c)
            : base(JNIHandle.NULL)
        {
            jvalue[] tmp0 = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(c, typeof(java.util.Collection)))
            {
                JObject = VectorFld_3.CallObject(this, args);
            }
        }

        /// <summary>
        /// Copies the elements into `anArray` starting at slot 0. The Java call fails if the array
        /// is too short for the current size.
        /// </summary>
        public void copyInto(java.lang.ObjectArray anArray)
        {
            copyIntoFld_4.CallVoid(this, anArray);
        }

        /// <summary>
        /// Shrinks the capacity to the current size. For example, size 3 with capacity 10 leaves
        /// capacity 3.
        /// </summary>
        public void trimToSize()
        {
            trimToSizeFld_5.CallVoid(this);
        }

        /// <summary>
        /// Grows the capacity to at least `minCapacity` and never lowers it. Single-argument calls
        /// like this one pass the value straight to `CallVoid` without a `JavaMethodArguments`
        /// block.
        /// </summary>
        public void ensureCapacity(int minCapacity)
        {
            ensureCapacityFld_6.CallVoid(this, minCapacity);
        }

        /// <summary>
        /// Changes the element count, not just the capacity. Going from size 3 to 5 appends two
        /// nulls, and going to 1 drops the elements at 1 and 2.
        /// </summary>
        public void setSize(int newSize)
        {
            setSizeFld_7.CallVoid(this, newSize);
        }

        /// <summary>
        /// Reports the allocated slots, which can be larger than `size()`.
        /// </summary>
        public int capacity()
        {
            return capacityFld_8.CallInt(this);
        }

        /// <summary>
        /// Overrides the `AbstractList` member so calls through the base type still reach the Java
        /// vector.
        /// </summary>
        public override int size()
        {
            return sizeFld_9.CallInt(this);
        }

        /// <summary>
        /// Returns a Java `Enumeration` over the elements, wrapped in its proxy type.
        /// </summary>
        public java.util.Enumeration elements()
        {
            return (java.util.Enumeration) elementsFld_11.CallObject(this, typeof(java.util.Enumeration), false);
        }

        /// <summary>
        /// Searches forward from `index`. With elements [a, b, a], `indexOf(a, 1)` returns 2, and a
        /// search that finds nothing gives -1.
        /// </summary>
        public int indexOf(object elem, int index)
        {
            jvalue[] tmp0 = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(elem).
                Add(index))
            {
                // The return is inside the `using` block, so the argument holder is disposed only
                // after the Java call has finished.
                return indexOfFld_14.CallInt(this, args);
            }
        }

        /// <summary>
        /// Searches backward from `index`. With elements [a, b, a], `lastIndexOf(a, 1)` returns 0.
        /// </summary>
        public int lastIndexOf(object elem, int index)
        {
            jvalue[] tmp0 = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(elem).
                Add(index))
            {
                return lastIndexOfFld_16.CallInt(this, args);
            }
        }

        /// <summary>
        /// Same result as `get`, but through the Java `elementAt` method.
        /// </summary>
        public object elementAt(int index)
        {
            jvalue[] tmp0 = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(index))
            {
                // The Java result comes back typed as `object`, and callers cast it themselves.
                return elementAtFld_17.CallObject(this, typeof(object), false, args);
            }
        }

        /// <summary>
        /// Java throws when the vector is empty instead of returning null. The same holds for
        /// `lastElement`.
        /// </summary>
        public object firstElement()
        {
            return firstElementFld_18.CallObject(this, typeof(object), false);
        }

        public object lastElement()
        {
            return lastElementFld_19.CallObject(this, typeof(object), false);
        }

        /// <summary>
        /// The argument order is object and then index, the reverse of Java `set(int, Object)`. The
        /// `Add` calls follow this order to match `(Ljava/lang/Object;I)V`.
        /// </summary>
        public void setElementAt(object obj, int index)
        {
            jvalue[] tmp0 = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(obj).
                Add(index))
            {
                setElementAtFld_20.CallVoid(this, args);
            }
        }

        /// <summary>
        /// Later elements shift down by one and the size drops by one.
        /// </summary>
        public void removeElementAt(int index)
        {
            removeElementAtFld_21.CallVoid(this, index);
        }

        /// <summary>
        /// The index may equal `size()`, which appends. Elements at `index` and after shift up by
        /// one.
        /// </summary>
        public void insertElementAt(object obj, int index)
        {
            jvalue[] tmp0 = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(obj).
                Add(index))
            {
                insertElementAtFld_22.CallVoid(this, args);
            }
        }

        /// <summary>
        /// Appends at the end and grows the capacity if the vector is full.
        /// </summary>
        public void addElement(object obj)
        {
            addElementFld_23.CallVoid(this, obj);
        }

        /// <summary>
        /// Removes only the first element equal to `obj` and returns false when nothing matched.
        /// </summary>
        public bool removeElement(object obj)
        {
            jvalue[] tmp0 = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(obj))
            {
                return removeElementFld_24.CallBool(this, args);
            }
        }

        /// <summary>
        /// Sets the size to 0. The capacity stays as it was.
        /// </summary>
        public void removeAllElements()
        {
            removeAllElementsFld_25.CallVoid(this);
        }

        /// <summary>
        /// The Java copy is shallow, so both vectors refer to the same elements. It is returned as
        /// a plain `object`.
        /// </summary>
        public object clone()
        {
            return cloneFld_26.CallObject(this, typeof(object), false);
        }

        /// <summary>
        /// Overrides the `AbstractList` accessor, so indexed reads through the base type reach this
        /// Java vector. An index outside 0 to size-1 fails in the Java call.
        /// </summary>
        public override object get(int index)
        {
            jvalue[] tmp0 = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(tmp0).
                Add(index))
            {
                return getFld_29.CallObject(this, typeof(object), false, args);
            }
        }
    }
}
