/*
 * Exposes a Java java.util.AbstractMap as an abstract .NET class implementing Map, where each
 * method forwards to the Java method of the same name on the wrapped object. The outer static
 * constructor registers the Java class with AbstractMap and the nested AbstractMapImpl and binds
 * the map operations. entrySet stays abstract, so AbstractMapImpl is the concrete class registered
 * alongside, and its own static constructor binds and implements entrySet. Keys and values travel
 * as plain objects, and Set and Collection results are cast back to their .NET interfaces.
 */
using System;
using System.Runtime.CompilerServices;
using Codemesh.JuggerNET;
namespace java.util
{
    [JuggerNETProxyType(IsLeafType = false, CodegenVersion = "3.3.13.2612", JavaName = "java.util.AbstractMap")]
    public abstract class AbstractMap : java.lang.Object, Map
    {
        
        
        private static JavaClass _cmj_theClass;
        private static JavaMethod sizeFld_0;
        private static JavaMethod isEmptyFld_1;
        private static JavaMethod containsValueFld_2;
        private static JavaMethod containsKeyFld_3;
        private static JavaMethod getFld_4;
        private static JavaMethod putFld_5;
        private static JavaMethod removeFld_6;
        private static JavaMethod putAllFld_7;
        private static JavaMethod clearFld_8;
        private static JavaMethod keySetFld_9;
        private static JavaMethod valuesFld_10;
        private static JavaMethod entrySetFld_11;
        static AbstractMap()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/util/AbstractMap", typeof(AbstractMap), typeof(AbstractMapImpl), null);
            sizeFld_0 = new JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
            isEmptyFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
            containsValueFld_2 = new JavaMethod(_cmj_theClass, typeof(bool), "containsValue", "(Ljava/lang/Object;)Z", false, false);
            containsKeyFld_3 = new JavaMethod(_cmj_theClass, typeof(bool), "containsKey", "(Ljava/lang/Object;)Z", false, false);
            getFld_4 = new JavaMethod(_cmj_theClass, typeof(object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            putFld_5 = new JavaMethod(_cmj_theClass, typeof(object), "put", "(Ljava/lang/Object;Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            removeFld_6 = new JavaMethod(_cmj_theClass, typeof(object), "remove", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
            putAllFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "putAll", "(Ljava/util/Map;)V", false, false);
            clearFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "clear", "()V", false, false);
            keySetFld_9 = new JavaMethod(_cmj_theClass, typeof(Set), "keySet", "()Ljava/util/Set;", false, false);
            valuesFld_10 = new JavaMethod(_cmj_theClass, typeof(Collection), "values", "()Ljava/util/Collection;", false, false);
            entrySetFld_11 = new JavaMethod(_cmj_theClass, typeof(Set), "entrySet", "()Ljava/util/Set;", false, false);
        }
        
        /// <summary>
        /// Takes an existing Java object handle; because the class is abstract, only
        /// AbstractMapImpl or another subclass reaches this constructor.
        /// </summary>
        public AbstractMap(JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        public int size()
        {
            // Java caps size at Integer.MAX_VALUE, so a larger map still reports 2147483647.
            return sizeFld_0.CallInt(((JavaProxy)(this)));
        }
        
        public bool isEmpty()
        {
            return isEmptyFld_1.CallBool(((JavaProxy)(this)));
        }
        
        public bool containsValue(object value)
        {
            // A one-slot buffer matches the single Object parameter in the descriptor; the using
            // block disposes the argument list after the call, even when it throws.
            jvalue[] _tmpArgs = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(value))
            {
                return containsValueFld_2.CallBool(((JavaProxy)(this)), args);
            }
        }
        
        public bool containsKey(object key)
        {
            jvalue[] _tmpArgs = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(key))
            {
                return containsKeyFld_3.CallBool(((JavaProxy)(this)), args);
            }
        }
        
        /// <summary>
        /// Java's get returns null both for a missing key and for a key mapped to null; call
        /// containsKey to tell the two apart.
        /// </summary>
        public object get(object key)
        {
            jvalue[] _tmpArgs = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(key))
            {
                return getFld_4.CallObject(((JavaProxy)(this)), typeof(object), false, args);
            }
        }
        
        /// <summary>
        /// Java's put returns the value previously stored under key, or null if there was none;
        /// Java's AbstractMap throws UnsupportedOperationException from put unless the Java
        /// subclass overrides it, and putAll is built on put, so both fail on such maps.
        /// </summary>
        public object put(object key, object value)
        {
            jvalue[] _tmpArgs = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(key).Add(value))
            {
                return putFld_5.CallObject(((JavaProxy)(this)), typeof(object), false, args);
            }
        }
        
        /// <summary>
        /// Returns the value that was removed, or null when the key was absent or mapped to null.
        /// </summary>
        public object remove(object key)
        {
            jvalue[] _tmpArgs = new jvalue[1];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(key))
            {
                return removeFld_6.CallObject(((JavaProxy)(this)), typeof(object), false, args);
            }
        }
        
        public void putAll(Map t)
        {
            putAllFld_7.CallVoid(((JavaProxy)(this)), t, typeof(Map));
        }
        
        public void clear()
        {
            clearFld_8.CallVoid(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// The Java keySet and values are views backed by the map, so removals through them change
        /// the map and later map changes show up in them.
        /// </summary>
        public java.util.Set keySet()
        {
            return ((Set)(keySetFld_9.CallObject(((JavaProxy)(this)), typeof(Set), false)));
        }
        
        public java.util.Collection values()
        {
            return ((Collection)(valuesFld_10.CallObject(((JavaProxy)(this)), typeof(Collection), false)));
        }
        
        public abstract Set entrySet();
        /// <summary>
        /// Concrete wrapper for a Java AbstractMap of any subclass; it registers the same class
        /// mapping as the outer static constructor and supplies entrySet, which the outer class
        /// leaves abstract.
        /// </summary>
        [JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
        public class AbstractMapImpl : AbstractMap
        {
            
            private static JavaClass _cmj_theClass;
            private static JavaMethod entrySetFld_0;
            static AbstractMapImpl()
            {
                _cmj_theClass = JavaClass.RegisterClass("java/util/AbstractMap", typeof(AbstractMap), typeof(AbstractMapImpl), null);
                entrySetFld_0 = new JavaMethod(_cmj_theClass, typeof(Set), "entrySet", "()Ljava/util/Set;", false, false);
            }
            
            public AbstractMapImpl(JNIHandle jobj) : 
                    base(jobj)
            {
            }
            
            /// <summary>
            /// Like keySet, the entry set Java returns is a view backed by the map.
            /// </summary>
            public override Set entrySet()
            {
                return ((Set)(entrySetFld_0.CallObject(((JavaProxy)(this)), typeof(Set), false)));
            }
        }
    }
}
