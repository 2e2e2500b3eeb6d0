/*
 * Wraps a Java java.util.Set object so .NET code can call its collection methods and walk it with
 * foreach. The static constructor registers the Java interface with the bridge and builds one
 * shared method descriptor per Java method, each picked out by its name and JNI signature. Every
 * instance method packs its arguments, if any, into a disposable argument block and forwards the
 * call through the matching descriptor to this proxy's Java object. GetEnumerator uses its own
 * iterator descriptor, so enumeration is driven by the Java set's iterator.
 */
namespace java.util {
    using Codemesh.JuggerNET;

    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class SetImpl
        : JuggerNETProxyObject
        , java.util.Set
        , System.Collections.IEnumerable
    {
        /// <summary>
        /// Bridge registration for the Java Set interface, assigned once in the static constructor;
        /// From and every descriptor below are built from it.
        /// </summary>
        private static JavaClass _cmj_theClass;
        
        /// <summary>
        /// Wraps an existing handle as is: no Java call and no type check happen here, unlike From.
        /// </summary>
        public SetImpl(JNIHandle jobj) : base(jobj) { }
    
        /// <summary>
        /// C# runs this before the first access to any member of the class, so all descriptors
        /// exist before any forwarded call can use them.
        /// </summary>
        static SetImpl()
        {
            // Maps the Java interface to both the .NET interface and this class, which serves as
            // its implementation.
            _cmj_theClass = JavaClass.RegisterClass("java/util/Set", typeof(java.util.Set), typeof(SetImpl), null);
            sizeFld_0 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
            isEmptyFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
            containsFld_2 = new JavaMethod(_cmj_theClass, typeof(bool), "contains", "(Ljava/lang/Object;)Z", false, false);
            iteratorFld_3 = new JavaMethod(_cmj_theClass, typeof(java.util.Iterator), "iterator", "()Ljava/util/Iterator;", false, false);
            toArrayFld_4 = new JavaMethod(_cmj_theClass, typeof(java.lang.ObjectArray), "toArray", "()[Ljava/lang/Object;", false, false);
            // This toArray overload differs from the previous one only by its JNI signature, which
            // takes an Object array; that signature is what keeps the two descriptors apart.
            toArrayFld_5 = new JavaMethod(_cmj_theClass, typeof(java.lang.ObjectArray), "toArray", "([Ljava/lang/Object;)[Ljava/lang/Object;", false, false);
            addFld_6 = new JavaMethod(_cmj_theClass, typeof(bool), "add", "(Ljava/lang/Object;)Z", false, false);
            removeFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "remove", "(Ljava/lang/Object;)Z", false, false);
            containsAllFld_8 = new JavaMethod(_cmj_theClass, typeof(bool), "containsAll", "(Ljava/util/Collection;)Z", false, false);
            addAllFld_9 = new JavaMethod(_cmj_theClass, typeof(bool), "addAll", "(Ljava/util/Collection;)Z", false, false);
            retainAllFld_10 = new JavaMethod(_cmj_theClass, typeof(bool), "retainAll", "(Ljava/util/Collection;)Z", false, false);
            removeAllFld_11 = new JavaMethod(_cmj_theClass, typeof(bool), "removeAll", "(Ljava/util/Collection;)Z", false, false);
            clearFld_12 = new JavaMethod(_cmj_theClass, typeof(void), "clear", "()V", false, false);
            // Targets the same Java iterator method as iteratorFld_3 but declares an object return
            // type; only GetEnumerator uses it.
            mGetEnumerator = new global::Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;", false, false);
        }
        
        /// <summary>
        /// Throws InvalidCastException if proxy is not a JavaProxy. When the Java object has the
        /// Set type, the handle read from JObjectDuplicate is wrapped in a new SetImpl, so the
        /// caller gets a separate .NET object. Otherwise it returns null.
        /// </summary>
        public static SetImpl From(object proxy)
        {
            if( _cmj_theClass.IsTypeOf((JavaProxy)proxy ) ) return new SetImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else return null;
        }
        
        public int size()
        {
            return sizeFld_0.CallInt(this);
        }
        
        public bool isEmpty()
        {
            return isEmptyFld_1.CallBool(this);
        }
        
        public bool contains(object o)
        {
            // One jvalue slot per Java parameter. The using block disposes the packed arguments
            // once the call returns, even if the call throws.
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(o) )
            {
                return containsFld_2.CallBool(this, jc_method_args);
            }

        }

        
        public java.util.Iterator iterator()
        {
            return (java.util.Iterator)iteratorFld_3.CallObject(this, typeof(java.util.Iterator), false);
        }
        
        public java.lang.ObjectArray toArray()
        {
            // In the leaf-type case the call yields a raw object id instead of a typed proxy, and
            // the id is wrapped by hand.
            if( toArrayFld_4.IsLeafType )
            {
                long jobj_id = (long)toArrayFld_4.CallObject(this);
                // An id of 0 means Java returned null and maps to null; any other id, for example
                // 42, is wrapped in a new ObjectArray handle.
                return (jobj_id == 0) ? null : new java.lang.ObjectArray( new JNIHandle( jobj_id ) );
            } else
            {
                return (java.lang.ObjectArray)toArrayFld_4.CallObject(this, typeof(java.lang.ObjectArray), false);
            }
        }
        
        public java.lang.ObjectArray toArray(java.lang.ObjectArray a)
        {
            jvalue[] __jargs = new jvalue[1];
            // The caller's array a is the single argument that the Java toArray overload fills or
            // sizes from.
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(a) )
            {
                if( toArrayFld_5.IsLeafType )
                {
                    long jobj_id = (long)toArrayFld_5.CallObject(this, jc_method_args);
                    return (jobj_id == 0) ? null : new java.lang.ObjectArray( new JNIHandle( jobj_id ) );
                } else
                {
                    return (java.lang.ObjectArray)toArrayFld_5.CallObject(this, typeof(java.lang.ObjectArray), false, jc_method_args);
                }
            }

        }

        
        public bool add(object o)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(o) )
            {
                return addFld_6.CallBool(this, jc_method_args);
            }

        }

        
        public bool remove(object o)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(o) )
            {
                return removeFld_7.CallBool(this, jc_method_args);
            }

        }

        
        public bool containsAll(java.util.Collection c)
        {
            jvalue[] __jargs = new jvalue[1];
            // For arguments of an interface type, the declared Java parameter type is passed along
            // with the value; object arguments such as those of add and remove are added without
            // one.
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(c, typeof(java.util.Collection)) )
            {
                return containsAllFld_8.CallBool(this, jc_method_args);
            }

        }

        
        public bool addAll(java.util.Collection c)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(c, typeof(java.util.Collection)) )
            {
                return addAllFld_9.CallBool(this, jc_method_args);
            }

        }

        
        public bool retainAll(java.util.Collection c)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(c, typeof(java.util.Collection)) )
            {
                return retainAllFld_10.CallBool(this, jc_method_args);
            }

        }

        
        public bool removeAll(java.util.Collection c)
        {
            jvalue[] __jargs = new jvalue[1];
            using( JavaMethodArguments jc_method_args = new JavaMethodArguments(__jargs).Add(c, typeof(java.util.Collection)) )
            {
                return removeAllFld_11.CallBool(this, jc_method_args);
            }

        }

        
        public void clear()
        {
            clearFld_12.CallVoid(this);
        }
        
        public System.Collections.IEnumerator GetEnumerator()
        {
            // Each call creates a new enumerator over the mGetEnumerator descriptor, so every
            // foreach starts from a fresh Java iterator.
            return new ProxyEnumerator(this, mGetEnumerator);
        }

        //Method and Field declarations
        
        private static global::Codemesh.JuggerNET.JavaMethod sizeFld_0;
        /// <summary>
        /// These descriptors are static and shared by all SetImpl instances; none is reassigned
        /// after the static constructor.
        /// </summary>
        private static global::Codemesh.JuggerNET.JavaMethod isEmptyFld_1;
        private static global::Codemesh.JuggerNET.JavaMethod containsFld_2;
        private static global::Codemesh.JuggerNET.JavaMethod iteratorFld_3;
        private static global::Codemesh.JuggerNET.JavaMethod toArrayFld_4;
        private static global::Codemesh.JuggerNET.JavaMethod toArrayFld_5;
        private static global::Codemesh.JuggerNET.JavaMethod addFld_6;
        private static global::Codemesh.JuggerNET.JavaMethod removeFld_7;
        private static global::Codemesh.JuggerNET.JavaMethod containsAllFld_8;
        private static global::Codemesh.JuggerNET.JavaMethod addAllFld_9;
        private static global::Codemesh.JuggerNET.JavaMethod retainAllFld_10;
        private static global::Codemesh.JuggerNET.JavaMethod removeAllFld_11;
        private static global::Codemesh.JuggerNET.JavaMethod clearFld_12;
        private static global::Codemesh.JuggerNET.JavaMethod mGetEnumerator;
    }
}
