/*
 * Exposes a Java javax.naming.Name object to .NET through a proxy whose methods each forward to
 * one Java method. The static constructor registers the Java type once and resolves every Java
 * method and the serialVersionUID field into static descriptors. Instances hold only a handle to
 * the Java object. Each call packs its arguments into a jvalue array, invokes the matching
 * descriptor against this handle and casts the result back to the .NET proxy type. From turns any
 * other proxy into a NameImpl when its Java object is of that type.
 */
namespace javax.naming {
    using System;
    
    
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class NameImpl : Codemesh.JuggerNET.JuggerNETProxyObject, Name, java.lang.Cloneable, java.io.Serializable, java.lang.Comparable {
        
        /// <summary>
        /// Java type descriptor shared by all instances; every JavaMethod and JavaField below is
        /// bound to it, so the static constructor must set it first.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        
        /// <summary>
        /// One static descriptor per Java method, resolved once by the static constructor; the
        /// numeric suffix keeps overloads such as the two addAll and two add descriptors apart.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod cloneFld_0;
        
        private static Codemesh.JuggerNET.JavaMethod compareToFld_1;
        
        private static Codemesh.JuggerNET.JavaMethod sizeFld_2;
        
        private static Codemesh.JuggerNET.JavaMethod isEmptyFld_3;
        
        private static Codemesh.JuggerNET.JavaMethod getAllFld_4;
        
        private static Codemesh.JuggerNET.JavaMethod getFld_5;
        
        private static Codemesh.JuggerNET.JavaMethod getPrefixFld_6;
        
        private static Codemesh.JuggerNET.JavaMethod getSuffixFld_7;
        
        private static Codemesh.JuggerNET.JavaMethod startsWithFld_8;
        
        private static Codemesh.JuggerNET.JavaMethod endsWithFld_9;
        
        private static Codemesh.JuggerNET.JavaMethod addAllFld_10;
        
        private static Codemesh.JuggerNET.JavaMethod addAllFld_11;
        
        private static Codemesh.JuggerNET.JavaMethod addFld_12;
        
        private static Codemesh.JuggerNET.JavaMethod addFld_13;
        
        private static Codemesh.JuggerNET.JavaMethod removeFld_14;
        
        /// <summary>
        /// Descriptor of the Java constant read by the serialVersionUID property.
        /// </summary>
        private static Codemesh.JuggerNET.JavaField _cmj_serialVersionUID;
        
        static NameImpl() {
            // Registers under the Java interface name javax/naming/Name, pairing the .NET Name
            // interface with this implementing class.
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/naming/Name", typeof(global::javax.naming.Name), typeof(global::javax.naming.NameImpl), null);
            // The last string of each descriptor is the JNI signature: argument types in
            // parentheses, then the return type, so (I)Ljava/lang/String; takes an int and returns
            // a String.
            cloneFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "clone", "()Ljava/lang/Object;", false, false);
            compareToFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
            sizeFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
            isEmptyFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
            getAllFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "getAll", "()Ljava/util/Enumeration;", false, false);
            getFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "get", "(I)Ljava/lang/String;", false, false);
            getPrefixFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "getPrefix", "(I)Ljavax/naming/Name;", false, false);
            getSuffixFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "getSuffix", "(I)Ljavax/naming/Name;", false, false);
            startsWithFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "startsWith", "(Ljavax/naming/Name;)Z", false, false);
            endsWithFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "endsWith", "(Ljavax/naming/Name;)Z", false, false);
            addAllFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "addAll", "(Ljavax/naming/Name;)Ljavax/naming/Name;", false, false);
            // Same Java name as the addAll above; only the signature with a leading int position,
            // (ILjavax/naming/Name;), tells the two overloads apart, and the same holds for the
            // two add descriptors.
            addAllFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "addAll", "(ILjavax/naming/Name;)Ljavax/naming/Name;", false, false);
            addFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "add", "(Ljava/lang/String;)Ljavax/naming/Name;", false, false);
            addFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "add", "(ILjava/lang/String;)Ljavax/naming/Name;", false, false);
            removeFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "remove", "(I)Ljava/lang/Object;", false, false);
            _cmj_serialVersionUID = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(long), "serialVersionUID", "J", true, true);
        }
        
        /// <summary>
        /// Wraps an existing Java object handle passed in by the caller or by From.
        /// </summary>
        public NameImpl(Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj) {
        }
        
        /// <summary>
        /// Returns a NameImpl for another proxy whose Java object is of this registered type, or
        /// null otherwise; an argument that is not a JavaProxy fails at the cast with
        /// InvalidCastException.
        /// </summary>
        public static new NameImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf(((Codemesh.JuggerNET.JavaProxy)(proxy)))) {
                // The new proxy is built on a fresh JNIHandle made from JObjectDuplicate rather
                // than on the source proxy's own handle, so the two .NET objects do not share one
                // JNIHandle instance.
                return new NameImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)(proxy)).JObjectDuplicate));
            }
            else {
                return null;
            }
        }
        
        public static long serialVersionUID {
            get {
                // Read through the descriptor's static-field accessor, so no instance is needed.
                long ret = _cmj_serialVersionUID.staticlongValue;
                return ret;
            }
        }
        
        public object clone() {
            // The result is typed only as object, the declared Java return type.
            return cloneFld_0.CallObject(this, typeof(object), false);
        }
        
        public int compareTo(object obj) {
            // The jvalue array is sized to the Java parameter count, one slot per Add call below.
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            // obj is added without a type hint, unlike the Name arguments elsewhere; the using
            // block disposes the argument builder once the call has returned.
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(obj)) {
                return compareToFld_1.CallInt(this, jmb);
            }
        }
        
        public int size() {
            return sizeFld_2.CallInt(this);
        }
        
        public bool isEmpty() {
            return isEmptyFld_3.CallBool(this);
        }
        
        public global::java.util.Enumeration getAll() {
            return ((global::java.util.Enumeration)(getAllFld_4.CallObject(this, typeof(global::java.util.Enumeration), false)));
        }
        
        public string get(int posn) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(posn)) {
                return getFld_5.CallString(this, jmb);
            }
        }
        
        public global::javax.naming.Name getPrefix(int posn) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(posn)) {
                return ((global::javax.naming.Name)(getPrefixFld_6.CallObject(this, typeof(global::javax.naming.Name), false, jmb)));
            }
        }
        
        public global::javax.naming.Name getSuffix(int posn) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(posn)) {
                return ((global::javax.naming.Name)(getSuffixFld_7.CallObject(this, typeof(global::javax.naming.Name), false, jmb)));
            }
        }
        
        public bool startsWith(global::javax.naming.Name n) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            // Name arguments are added with typeof(Name) as their declared Java parameter type,
            // matching the Ljavax/naming/Name; entry in the signature.
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(n)), typeof(global::javax.naming.Name))) {
                return startsWithFld_8.CallBool(this, jmb);
            }
        }
        
        public bool endsWith(global::javax.naming.Name n) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(n)), typeof(global::javax.naming.Name))) {
                return endsWithFld_9.CallBool(this, jmb);
            }
        }
        
        public global::javax.naming.Name addAll(global::javax.naming.Name suffix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(suffix)), typeof(global::javax.naming.Name))) {
                return ((global::javax.naming.Name)(addAllFld_10.CallObject(this, typeof(global::javax.naming.Name), false, jmb)));
            }
        }
        
        public global::javax.naming.Name addAll(int posn, global::javax.naming.Name n) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            // Arguments are added in Java parameter order, position first: addAll(1, n) fills slot
            // 0 with 1 and slot 1 with n, matching (ILjavax/naming/Name;).
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(posn).Add(((object)(n)), typeof(global::javax.naming.Name))) {
                return ((global::javax.naming.Name)(addAllFld_11.CallObject(this, typeof(global::javax.naming.Name), false, jmb)));
            }
        }
        
        public global::javax.naming.Name add(string comp) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(comp)))) {
                return ((global::javax.naming.Name)(addFld_12.CallObject(this, typeof(global::javax.naming.Name), false, jmb)));
            }
        }
        
        public global::javax.naming.Name add(int posn, string comp) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            // For add(0, "x") the array holds 0 then "x", the order the (ILjava/lang/String;)
            // signature expects; swapping the Add calls would no longer match it.
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(posn).Add(((object)(comp)))) {
                return ((global::javax.naming.Name)(addFld_13.CallObject(this, typeof(global::javax.naming.Name), false, jmb)));
            }
        }
        
        public object remove(int posn) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments jmb = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(posn)) {
                // Returns the removed component as object, the declared Java return type, not as
                // string the way get does.
                return removeFld_14.CallObject(this, typeof(object), false, jmb);
            }
        }
    }
}
