/*
 * Exposes a Java java.util.Dictionary to .NET as an abstract class with the Java key-value
 * operations. That class is also IEnumerable, so foreach walks the dictionary's values. The nested
 * DictionaryImpl is the concrete wrapper for an existing Java dictionary, and each of its
 * overrides forwards through its own method handles. Both static constructors register the same
 * Java class against DictionaryImpl. The parameterless Dictionary constructor instead calls the
 * Java constructor and stores the new reference.
 */
using System;
using System.Collections;
using java.lang;
using Codemesh.JuggerNET;

namespace java.util
{
    /// <summary>
    /// Not a leaf type. Subclasses supply the abstract operations, and DictionaryImpl serves Java
    /// objects that have no more specific wrapper.
    /// </summary>
    [Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.Dictionary")]
    public abstract class Dictionary : java.lang.Object, System.Collections.IEnumerable
    {
        /// <summary>
        /// Registered in the static constructor below with DictionaryImpl as the wrapper type, and
        /// used to bind every handle of this class.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        /// <summary>
        /// Handle for the Java no-argument constructor "&lt;init&gt;", used by the parameterless
        /// Dictionary constructor.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod DictionaryFld_0;

        private static Codemesh.JuggerNET.JavaMethod sizeFld_1;

        private static Codemesh.JuggerNET.JavaMethod isEmptyFld_2;

        private static Codemesh.JuggerNET.JavaMethod keysFld_3;

        private static Codemesh.JuggerNET.JavaMethod elementsFld_4;

        private static Codemesh.JuggerNET.JavaMethod getFld_5;

        private static Codemesh.JuggerNET.JavaMethod putFld_6;

        private static Codemesh.JuggerNET.JavaMethod removeFld_7;

        /// <summary>
        /// Bound to the Java elements method, so GetEnumerator walks values rather than keys.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod mGetEnumerator;

        ///<inheritdoc/>
        [Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
        public class DictionaryImpl : Dictionary
        {
            /// <summary>
            /// DictionaryImpl keeps its own class reference and handles, resolved in its own static
            /// constructor, independently of the outer class's fields.
            /// </summary>
            private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
            private static Codemesh.JuggerNET.JavaMethod keysFld_0;

            private static Codemesh.JuggerNET.JavaMethod isEmptyFld_1;

            private static Codemesh.JuggerNET.JavaMethod putFld_2;

            private static Codemesh.JuggerNET.JavaMethod sizeFld_3;

            private static Codemesh.JuggerNET.JavaMethod removeFld_4;

            private static Codemesh.JuggerNET.JavaMethod getFld_5;

            private static Codemesh.JuggerNET.JavaMethod elementsFld_6;

            static DictionaryImpl() {
                // Registers the same Java class and type pair as the outer static constructor, so
                // either can run first.
                _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/Dictionary", typeof(java.util.Dictionary), typeof(java.util.Dictionary.DictionaryImpl));
                keysFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "keys", "()Ljava/util/Enumeration;");
                isEmptyFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z");
                putFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "put", "(Ljava/lang/Object;Ljava/lang/Object;)Ljava/lang/Object;");
                sizeFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I");
                removeFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "remove", "(Ljava/lang/Object;)Ljava/lang/Object;");
                getFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;");
                elementsFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "elements", "()Ljava/util/Enumeration;");
            }

            /// <summary>
            /// Wraps an existing Java dictionary reference through the outer handle constructor.
            /// </summary>
            public DictionaryImpl( Codemesh.JuggerNET.JNIHandle jobj ) : base(jobj) {
            }
            ///<inheritdoc/>
            public override java.util.Enumeration keys() {
                return (java.util.Enumeration)keysFld_0.CallObject(this, typeof(java.util.Enumeration), false);
            }

            ///<inheritdoc/>
            public override bool isEmpty() {
                return (bool)isEmptyFld_1.CallBool(this);
            }

            ///<inheritdoc/>
            public override object put(object key, object value) {
                // Two slots, filled with key then value to match the (Object, Object) descriptor.
                Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[2];
                // Key and value are added without a declared type. The previous value comes back
                // as a plain object.
                using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                        .Add(key)
                        .Add(value) )
                return (object)putFld_2.CallObject(this, typeof(object), false, arguments);
            }

            ///<inheritdoc/>
            public override int size() {
                // The Java int result is read through CallInt and returned without conversion.
                return (int)sizeFld_3.CallInt(this);
            }

            ///<inheritdoc/>
            public override object remove(object key) {
                // One slot for the key. The removed value is returned as a plain object.
                Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[1];
                using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                        .Add(key) )
                return (object)removeFld_4.CallObject(this, typeof(object), false, arguments);
            }

            ///<inheritdoc/>
            public override object get(object key) {
                // Same one-argument pattern as remove, but bound to Java get, so the dictionary is
                // left unchanged.
                Codemesh.JuggerNET.jvalue[] argv = new Codemesh.JuggerNET.jvalue[1];
                using ( Codemesh.JuggerNET.JavaMethodArguments arguments = new Codemesh.JuggerNET.JavaMethodArguments(argv)
                        .Add(key) )
                return (object)getFld_5.CallObject(this, typeof(object), false, arguments);
            }

            ///<inheritdoc/>
            public override java.util.Enumeration elements() {
                // Returns a Java Enumeration proxy over the values; GetEnumerator uses the same
                // Java method.
                return (java.util.Enumeration)elementsFld_6.CallObject(this, typeof(java.util.Enumeration), false);
            }
        }

        static Dictionary() {
            // Binds the Java dictionary type to DictionaryImpl, so a reference of this type can be
            // wrapped even though Dictionary itself is abstract in .NET.
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/Dictionary", typeof(java.util.Dictionary), typeof(java.util.Dictionary.DictionaryImpl));
            DictionaryFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Dictionary), "<init>", "()V");
            sizeFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I");
            isEmptyFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z");
            keysFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "keys", "()Ljava/util/Enumeration;");
            elementsFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "elements", "()Ljava/util/Enumeration;");
            getFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;");
            putFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "put", "(Ljava/lang/Object;Ljava/lang/Object;)Ljava/lang/Object;");
            removeFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "remove", "(Ljava/lang/Object;)Ljava/lang/Object;");
            // Declared with an object return type, unlike elementsFld_4, because this handle is
            // only handed to ProxyEnumerator.
            mGetEnumerator = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "elements", "()Ljava/util/Enumeration;");
        }

        /// <summary>
        /// For subclasses wrapping an existing Java reference.
        /// </summary>
        public Dictionary( Codemesh.JuggerNET.JNIHandle jobj ) : base(jobj)
        {}

        /// <summary>
        /// Starts with a NULL handle, so the object holds no Java reference until the next line
        /// assigns one.
        /// </summary>
        public Dictionary() : base(Codemesh.JuggerNET.JNIHandle.NULL) {
            // Runs the Java no-argument constructor and stores the returned reference, converted
            // through IntPtr to long, as this proxy's JObject.
            JObject = (long) (System.IntPtr) DictionaryFld_0.CallObject(this);
        }

        /// <summary>
        /// Makes foreach work on any Dictionary. Each call builds a new ProxyEnumerator.
        /// </summary>
        public System.Collections.IEnumerator GetEnumerator()
        {
            // The enumerator gets this object and the elements handle, so it yields values; use
            // keys() for keys.
            return new ProxyEnumerator(this, mGetEnumerator);
        }

        /// <returns>the number of key-element mappings in the collection</returns>
        public abstract int size();

        /// <returns>true if the collection is empty. This eqivalent returns
        /// size() == 0.</returns>
        public abstract bool isEmpty();

        /// <returns>an enumeration of the keys of the collection</returns>
        public abstract java.util.Enumeration keys();

        /// <returns>an enumeration of the values of the collection</returns>
        public abstract java.util.Enumeration elements();

        /// <summary>
        /// <para>Gets an object from the collection, based on its key.</para>
        /// </summary>
        /// <param name="key">the key to identify the object</param>
        /// <returns>the object found, or null if it was not found</returns>
        public abstract object get(object key);

        /// <summary>
        /// <para>Puts an object to the collection. If the collection previously 
        /// contained a mapping for the given key, the old value is replaced.</para>
        /// </summary>
        /// <param name="key">the key to identify the object being put to the collection</param>
        /// <param name="value">the object being put to the collection</param>
        /// <returns>the old value associated with key, or null if there was no such
        /// mapping</returns>
        public abstract object put(object key, object value);

        /// <summary>
        /// <para>Removes an object from the collection, based upon its key.</para>
        /// </summary>
        /// <param name="key">the key of the object to remove</param>
        /// <returns>the removed object, or null if it was not found</returns>
        public abstract object remove(object key);

    }
}
