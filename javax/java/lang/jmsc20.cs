/*
 * Gives .NET code proxies for Java's Integer and HashSet. Each proxy holds a reference to a live
 * Java object in its JObject handle and forwards every member to the Java virtual machine. A
 * static constructor registers the Java class once and binds each Java constructor, method and
 * field by name and JNI signature into static handles that every instance and thread then shares.
 * Constructors start from a null handle and fill JObject with the reference the Java constructor
 * returns. Other calls pack their arguments into a jvalue array sized to the parameter count,
 * invoke the bound handle on this object (or on null for static members), and convert the result
 * back to a .NET value or proxy.
 */
namespace java.lang {
  
    /// <summary>
    /// JNIプロキシオブジェクトは、Javaで定義されたjava.lang.Integer型のクラスになります。
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("8d24dacb-4e4b-4734-9a52-ff2784a96fba")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(JavaName="java.lang.Integer", IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public sealed class Integer : Number, Comparable {
        /// <summary>
        /// Class handle registered in the static constructor; every method and field handle below
        /// is bound against it, so it must be set first.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        /// <summary>
        /// Each handle from here on binds one Java member by name and JNI descriptor; the numeric
        /// suffix only keeps overloads apart, such as the two toString, two parseInt and three
        /// valueOf bindings.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod IntegerFld_0;
        private static Codemesh.JuggerNET.JavaMethod IntegerFld_1;
        private static Codemesh.JuggerNET.JavaMethod ToStringFld_2;
        private static Codemesh.JuggerNET.JavaMethod toHexStringFld_3;
        private static Codemesh.JuggerNET.JavaMethod toOctalStringFld_4;
        private static Codemesh.JuggerNET.JavaMethod toBinaryStringFld_5;
        private static Codemesh.JuggerNET.JavaMethod ToStringFld_6;
        private static Codemesh.JuggerNET.JavaMethod parseIntFld_7;
        private static Codemesh.JuggerNET.JavaMethod parseIntFld_8;
        private static Codemesh.JuggerNET.JavaMethod valueOfFld_9;
        private static Codemesh.JuggerNET.JavaMethod valueOfFld_10;
        private static Codemesh.JuggerNET.JavaMethod valueOfFld_11;
        private static Codemesh.JuggerNET.JavaMethod byteValueFld_12;
        private static Codemesh.JuggerNET.JavaMethod shortValueFld_13;
        private static Codemesh.JuggerNET.JavaMethod intValueFld_14;
        private static Codemesh.JuggerNET.JavaMethod longValueFld_15;
        private static Codemesh.JuggerNET.JavaMethod floatValueFld_16;
        private static Codemesh.JuggerNET.JavaMethod doubleValueFld_17;
        private static Codemesh.JuggerNET.JavaMethod getIntegerFld_18;
        private static Codemesh.JuggerNET.JavaMethod getIntegerFld_19;
        private static Codemesh.JuggerNET.JavaMethod getIntegerFld_20;
        private static Codemesh.JuggerNET.JavaMethod decodeFld_21;
        private static Codemesh.JuggerNET.JavaMethod compareToFld_22;
        private static Codemesh.JuggerNET.JavaMethod highestOneBitFld_23;
        private static Codemesh.JuggerNET.JavaMethod lowestOneBitFld_24;
        private static Codemesh.JuggerNET.JavaMethod numberOfLeadingZerosFld_25;
        private static Codemesh.JuggerNET.JavaMethod numberOfTrailingZerosFld_26;
        private static Codemesh.JuggerNET.JavaMethod bitCountFld_27;
        private static Codemesh.JuggerNET.JavaMethod rotateLeftFld_28;
        private static Codemesh.JuggerNET.JavaMethod rotateRightFld_29;
        private static Codemesh.JuggerNET.JavaMethod reverseFld_30;
        private static Codemesh.JuggerNET.JavaMethod signumFld_31;
        private static Codemesh.JuggerNET.JavaMethod reverseBytesFld_32;
        private static Codemesh.JuggerNET.JavaMethod compareToFld_33;
        /// <summary>
        /// Handles for Java's public static constants, read by the static properties below.
        /// </summary>
        private static Codemesh.JuggerNET.JavaField _cmj_MIN_VALUE;
        private static Codemesh.JuggerNET.JavaField _cmj_MAX_VALUE;
        private static Codemesh.JuggerNET.JavaField _cmj_TYPE;
        private static Codemesh.JuggerNET.JavaField _cmj_SIZE;
        /// <summary>
        /// Runs once, before the type is first used, so every handle exists before any proxy call.
        /// The first boolean passed to each JavaMethod is true exactly for the bindings later
        /// invoked with a null target, that is, the static Java methods.
        /// </summary>
        static Integer() {
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/Integer", typeof(Integer));
            // In a descriptor the part in parentheses lists the Java parameter types and the part
            // after it the return type: (I)V takes one int and returns nothing, as every <init>
            // constructor does.
            IntegerFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "<init>", "(I)V", false, false);
            IntegerFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "<init>", "(Ljava/lang/String;)V", false, false);
            ToStringFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "toString", "(II)Ljava/lang/String;", true, false);
            toHexStringFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "toHexString", "(I)Ljava/lang/String;", true, false);
            toOctalStringFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "toOctalString", "(I)Ljava/lang/String;", true, false);
            toBinaryStringFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "toBinaryString", "(I)Ljava/lang/String;", true, false);
            ToStringFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "toString", "(I)Ljava/lang/String;", true, false);
            parseIntFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "parseInt", "(Ljava/lang/String;I)I", true, false);
            parseIntFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "parseInt", "(Ljava/lang/String;)I", true, false);
            valueOfFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "valueOf", "(Ljava/lang/String;I)Ljava/lang/Integer;", true, false);
            valueOfFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "valueOf", "(Ljava/lang/String;)Ljava/lang/Integer;", true, false);
            valueOfFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "valueOf", "(I)Ljava/lang/Integer;", true, false);
            byteValueFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(byte), "byteValue", "()B", false, false);
            shortValueFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(short), "shortValue", "()S", false, false);
            intValueFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "intValue", "()I", false, false);
            longValueFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "longValue", "()J", false, false);
            floatValueFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "floatValue", "()F", false, false);
            doubleValueFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
            getIntegerFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "getInteger", "(Ljava/lang/String;)Ljava/lang/Integer;", true, false);
            getIntegerFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "getInteger", "(Ljava/lang/String;I)Ljava/lang/Integer;", true, false);
            getIntegerFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "getInteger", "(Ljava/lang/String;Ljava/lang/Integer;)Ljava/lang/Integer;", true, false);
            decodeFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Integer), "decode", "(Ljava/lang/String;)Ljava/lang/Integer;", true, false);
            // The two compareTo bindings differ only in parameter type: this one takes an Integer,
            // while compareToFld_33 takes Object for callers coming through Comparable.
            compareToFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Integer;)I", false, false);
            highestOneBitFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "highestOneBit", "(I)I", true, false);
            lowestOneBitFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "lowestOneBit", "(I)I", true, false);
            numberOfLeadingZerosFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "numberOfLeadingZeros", "(I)I", true, false);
            numberOfTrailingZerosFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "numberOfTrailingZeros", "(I)I", true, false);
            bitCountFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "bitCount", "(I)I", true, false);
            rotateLeftFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "rotateLeft", "(II)I", true, false);
            rotateRightFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "rotateRight", "(II)I", true, false);
            reverseFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "reverse", "(I)I", true, false);
            signumFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "signum", "(I)I", true, false);
            reverseBytesFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "reverseBytes", "(I)I", true, false);
            compareToFld_33 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
            _cmj_MIN_VALUE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "MIN_VALUE", "I", true, true);
            _cmj_MAX_VALUE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "MAX_VALUE", "I", true, true);
            _cmj_TYPE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(Class), "TYPE", "Ljava/lang/Class;", true, true);
            _cmj_SIZE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "SIZE", "I", true, true);
        }
        /// <summary>
        /// Wraps an existing Java Integer reference without running any Java constructor; the
        /// static factories below use it to turn a returned reference into a proxy.
        /// </summary>
        public Integer(
                Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj) {
        }
        /// <summary>
        /// Starts on a null handle because the Java object does not exist yet, then runs Java's
        /// Integer(int) constructor and stores the new reference in JObject.
        /// </summary>
        public Integer(
                int value) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            // The argument array holds exactly one slot per Java parameter, and the chained Add
            // calls fill it in order.
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(value)) {
                // The new reference comes back as an IntPtr and is widened to long for JObject.
                JObject = (long)(System.IntPtr)IntegerFld_0.CallObject(this, cmj_jmargs);
            }
        }
        /// <summary>
        /// Java parses s as signed decimal, so "-42" gives -42, while "0x2A" or a null string is
        /// rejected by the Java constructor with NumberFormatException.
        /// </summary>
        public Integer(
                string s) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)s)) {
                JObject = (long)(System.IntPtr)IntegerFld_1.CallObject(this, cmj_jmargs);
            }
        }
        /// <summary>
        /// Read through the static field handle on every access; this class keeps no copy. For
        /// java.lang.Integer the value is -2147483648.
        /// </summary>
        public static int MIN_VALUE {
            get {
                int re = _cmj_MIN_VALUE.staticintValue;
                return re;
            }
        }
        /// <summary>
        /// Largest Java int, 2147483647; adding 1 to it in Java wraps around to MIN_VALUE.
        /// </summary>
        public static int MAX_VALUE {
            get {
                int re = _cmj_MAX_VALUE.staticintValue;
                return re;
            }
        }
        /// <summary>
        /// Proxy for the Class object that represents the primitive int type, cast from the object
        /// the field handle returns.
        /// </summary>
        public static Class TYPE {
            get {
                Class re = ((Class)(_cmj_TYPE.staticobjectValue));
                return re;
            }
        }
        /// <summary>
        /// Bit width of a Java int, 32; the bit operations below all work within this width.
        /// </summary>
        public static int SIZE {
            get {
                int re = _cmj_SIZE.staticintValue;
                return re;
            }
        }
        /// <summary>
        /// Formats i in the given radix through the static Java method, so the target is null. For
        /// example, ToString(255, 16) gives "ff" and ToString(-255, 16) gives "-ff"; a radix
        /// outside 2 to 36 falls back to base 10.
        /// </summary>
        public static string ToString(
                int i, 
                int radix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i).
                        Add(radix)) {
                // The return sits inside the using block, so the argument set is disposed only
                // after the string has been read.
                string re = ToStringFld_2.CallString(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Unlike ToString(i, 16), negative values appear as unsigned two's complement:
        /// toHexString(-1) gives "ffffffff", while toHexString(255) gives "ff".
        /// </summary>
        public static string toHexString(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                string re = toHexStringFld_3.CallString(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Unsigned octal text: toOctalString(8) gives "10" and toOctalString(-1) gives
        /// "37777777777".
        /// </summary>
        public static string toOctalString(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                string re = toOctalStringFld_4.CallString(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Unsigned binary text without leading zeros: toBinaryString(5) gives "101" and
        /// toBinaryString(-1) gives 32 ones.
        /// </summary>
        public static string toBinaryString(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                string re = toBinaryStringFld_5.CallString(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Signed decimal text, so ToString(-42) gives "-42"; this static overload formats its
        /// argument, not this proxy's value.
        /// </summary>
        public static string ToString(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                string re = ToStringFld_6.CallString(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Parses inside the JVM; parseInt("-ff", 16) gives -255. Text out of int range, a bad
        /// digit, an empty or null string, or a radix outside 2 to 36 is rejected by Java with
        /// NumberFormatException.
        /// </summary>
        public static int parseInt(
                string s, 
                int radix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)s).
                        Add(radix)) {
                int re = parseIntFld_7.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Decimal parse: parseInt("0042") gives 42, while "0x2A" or " 42" with a leading space is
        /// rejected with NumberFormatException.
        /// </summary>
        public static int parseInt(
                string s) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)s)) {
                int re = parseIntFld_8.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Same parsing rules as parseInt(s, radix), but the result is a boxed Java Integer wrapped
        /// in a proxy.
        /// </summary>
        public static Integer valueOf(
                string s, 
                int radix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)s).
                        Add(radix)) {
                // When the method handle reports a leaf return type, the raw reference is wrapped
                // directly in a new Integer; otherwise the bridge is asked for an object of the
                // requested .NET type.
                if (valueOfFld_9.IsLeafType) {
                    long lref = (long)(System.IntPtr)valueOfFld_9.CallObject(null, cmj_jmargs);
                    // A zero reference is Java null and maps to .NET null rather than to a proxy
                    // over an empty handle.
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(valueOfFld_9.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Decimal counterpart of valueOf(s, radix), with the same result handling.
        /// </summary>
        public static Integer valueOf(
                string s) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)s)) {
                if (valueOfFld_10.IsLeafType) {
                    long lref = (long)(System.IntPtr)valueOfFld_10.CallObject(null, cmj_jmargs);
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(valueOfFld_10.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Boxes i inside the JVM. Java may hand back a shared cached Integer for small values, so
        /// two calls with the same small i can wrap the same Java object.
        /// </summary>
        public static Integer valueOf(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                if (valueOfFld_11.IsLeafType) {
                    long lref = (long)(System.IntPtr)valueOfFld_11.CallObject(null, cmj_jmargs);
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(valueOfFld_11.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Reads the boxed value from the referenced Java object; the call takes no arguments, so
        /// no argument array is built.
        /// </summary>
        public override int intValue() {
            int re = intValueFld_14.CallInt(this);
            return re;
        }
        /// <summary>
        /// Widening to long loses nothing, so -1 stays -1.
        /// </summary>
        public override long longValue() {
            long re = longValueFld_15.CallLong(this);
            return re;
        }
        /// <summary>
        /// The conversion to float happens in Java and can round large values: 16777217 comes back
        /// as 16777216.
        /// </summary>
        public override float floatValue() {
            float re = floatValueFld_16.CallFloat(this);
            return re;
        }
        /// <summary>
        /// A double holds every int exactly, so no rounding happens here.
        /// </summary>
        public override double doubleValue() {
            double re = doubleValueFld_17.CallDouble(this);
            return re;
        }
        /// <summary>
        /// Looks up the Java system property named nm and decodes it as decode does. A missing,
        /// empty or undecodable property, or a null nm, yields null here through the zero-reference
        /// check.
        /// </summary>
        public static Integer getInteger(
                string nm) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)nm)) {
                if (getIntegerFld_18.IsLeafType) {
                    long lref = (long)(System.IntPtr)getIntegerFld_18.CallObject(null, cmj_jmargs);
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(getIntegerFld_18.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Like getInteger(nm) but falls back to val: with no property set, getInteger("x", 5)
        /// returns an Integer holding 5.
        /// </summary>
        public static Integer getInteger(
                string nm, 
                int val) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)nm).
                        Add(val)) {
                if (getIntegerFld_19.IsLeafType) {
                    long lref = (long)(System.IntPtr)getIntegerFld_19.CallObject(null, cmj_jmargs);
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(getIntegerFld_19.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Object-default overload: val is returned as is when the property is missing or
        /// undecodable, so a null val can still give a null result.
        /// </summary>
        public static Integer getInteger(
                string nm, 
                Integer val) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)nm).
                        Add((object)val)) {
                if (getIntegerFld_20.IsLeafType) {
                    long lref = (long)(System.IntPtr)getIntegerFld_20.CallObject(null, cmj_jmargs);
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(getIntegerFld_20.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Accepts an optional sign and a radix prefix: decode("0x1F") and decode("#1F") give 31,
        /// decode("-010") gives -8 as octal, and "10" stays decimal. Malformed text is rejected
        /// with NumberFormatException.
        /// </summary>
        public static Integer decode(
                string nm) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)nm)) {
                if (decodeFld_21.IsLeafType) {
                    long lref = (long)(System.IntPtr)decodeFld_21.CallObject(null, cmj_jmargs);
                    return (lref == 0) ? null : new Integer(new Codemesh.JuggerNET.JNIHandle(lref));
                } else { 
                    Integer re = ((Integer)(decodeFld_21.CallObject(null, typeof(Integer), false, cmj_jmargs)));
                    return re;
                }
            }
        }
        /// <summary>
        /// Result is negative, zero or positive as this value is less than, equal to or greater
        /// than anotherInteger; a null argument makes the Java call throw NullPointerException.
        /// </summary>
        public int compareTo(
                Integer anotherInteger) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)anotherInteger)) {
                int re = compareToFld_22.CallInt(this, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Keeps only the highest set bit: highestOneBit(10) gives 8, highestOneBit(0) gives 0 and
        /// highestOneBit(-1) gives MIN_VALUE.
        /// </summary>
        public static int highestOneBit(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = highestOneBitFld_23.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Keeps only the lowest set bit: lowestOneBit(12) gives 4 and lowestOneBit(0) gives 0.
        /// </summary>
        public static int lowestOneBit(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = lowestOneBitFld_24.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Counts zero bits above the highest set bit in 32-bit form: the count is 31 for 1, 32 for
        /// 0 and 0 for any negative value.
        /// </summary>
        public static int numberOfLeadingZeros(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = numberOfLeadingZerosFld_25.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Counts zero bits below the lowest set bit: numberOfTrailingZeros(8) gives 3, and 0 gives
        /// 32.
        /// </summary>
        public static int numberOfTrailingZeros(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = numberOfTrailingZerosFld_26.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Counts set bits in two's complement form, so bitCount(7) gives 3 and bitCount(-1) gives
        /// 32.
        /// </summary>
        public static int bitCount(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = bitCountFld_27.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Rotates left, carrying the top bit around to the bottom. Only the low five bits of
        /// distance count, so a distance of 33 acts as 1 and a negative distance rotates right;
        /// rotateLeft(MIN_VALUE, 1) gives 1.
        /// </summary>
        public static int rotateLeft(
                int i, 
                int distance) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i).
                        Add(distance)) {
                int re = rotateLeftFld_28.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Mirror of rotateLeft: rotateRight(1, 1) gives MIN_VALUE, and rotateRight(i, 32) returns
        /// i unchanged.
        /// </summary>
        public static int rotateRight(
                int i, 
                int distance) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i).
                        Add(distance)) {
                int re = rotateRightFld_29.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Reverses the order of all 32 bits, so reverse(1) gives MIN_VALUE and reverse(-1) stays
        /// -1.
        /// </summary>
        public static int reverse(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = reverseFld_30.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Returns -1, 0 or 1 by the sign of i: signum(-7) gives -1 and signum(0) gives 0.
        /// </summary>
        public static int signum(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = signumFld_31.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Swaps byte order, so 0x01020304 becomes 0x04030201; applying it twice restores the
        /// original value.
        /// </summary>
        public static int reverseBytes(
                int i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(i)) {
                int re = reverseBytesFld_32.CallInt(null, cmj_jmargs);
                return re;
            }
        }
        /// <summary>
        /// Comparable entry point bound to the Object-typed compareTo. Java casts arg1 to Integer,
        /// so an argument that is not a Java Integer fails with ClassCastException; otherwise the
        /// result matches compareTo(Integer).
        /// </summary>
        public int compareTo(
                object arg1) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(arg1)) {
                int re = compareToFld_33.CallInt(this, cmj_jmargs);
                return re;
            }
        }
    }
}
namespace java.util {

    /// <summary>
    /// Proxy for a Java hash set. Like Integer, it holds only a reference, so the elements live in
    /// the JVM and every query crosses to it.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("d126fd7d-4e4b-4734-9a52-ff2784a96fba")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(JavaName="java.util.HashSet", IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class HashSet : AbstractSet, Set, Collection, java.lang.Iterable, java.lang.Cloneable, java.io.Serializable, System.Collections.IEnumerable {
        /// <summary>
        /// Registered class handle for java/util/HashSet, shared by every HashSet proxy.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        private static Codemesh.JuggerNET.JavaMethod HashSetFld_0;
        private static Codemesh.JuggerNET.JavaMethod HashSetFld_1;
        private static Codemesh.JuggerNET.JavaMethod HashSetFld_2;
        private static Codemesh.JuggerNET.JavaMethod HashSetFld_3;
        private static Codemesh.JuggerNET.JavaMethod iteratorFld_4;
        private static Codemesh.JuggerNET.JavaMethod sizeFld_5;
        private static Codemesh.JuggerNET.JavaMethod isEmptyFld_6;
        private static Codemesh.JuggerNET.JavaMethod containsFld_7;
        private static Codemesh.JuggerNET.JavaMethod addFld_8;
        private static Codemesh.JuggerNET.JavaMethod removeFld_9;
        private static Codemesh.JuggerNET.JavaMethod clearFld_10;
        private static Codemesh.JuggerNET.JavaMethod cloneFld_11;
        private static Codemesh.JuggerNET.JavaMethod mGetEnumerator;
        /// <summary>
        /// Binds the four Java constructors and the set operations once, before the type is first
        /// used. Every binding is a constructor or an instance member, so each boolean flag here is
        /// false.
        /// </summary>
        static HashSet() {
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/HashSet", typeof(HashSet));
            HashSetFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(HashSet), "<init>", "()V", false, false);
            HashSetFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(HashSet), "<init>", "(Ljava/util/Collection;)V", false, false);
            HashSetFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(HashSet), "<init>", "(IF)V", false, false);
            HashSetFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(HashSet), "<init>", "(I)V", false, false);
            iteratorFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Iterator), "iterator", "()Ljava/util/Iterator;", false, false);
            sizeFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "size", "()I", false, false);
            isEmptyFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isEmpty", "()Z", false, false);
            containsFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "contains", "(Ljava/lang/Object;)Z", false, false);
            addFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "add", "(Ljava/lang/Object;)Z", false, false);
            removeFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "remove", "(Ljava/lang/Object;)Z", false, false);
            clearFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clear", "()V", false, false);
            cloneFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "clone", "()Ljava/lang/Object;", false, false);
            mGetEnumerator = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "iterator", "()Ljava/util/Iterator;", false, false);
        }
        /// <summary>
        /// Wraps an existing Java set reference without creating a new set.
        /// </summary>
        public HashSet(
                Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj) {
        }
        /// <summary>
        /// Creates an empty Java set; the null base handle is replaced by the reference from the
        /// no-argument constructor, which needs no argument array.
        /// </summary>
        public HashSet() : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            JObject = (long)(System.IntPtr)HashSetFld_0.CallObject(this);
        }
        /// <summary>
        /// Copies the elements of c into a new Java set and drops duplicates. The declared
        /// Collection type is passed to Add so the bridge marshals c as that Java type; a null c
        /// makes Java throw NullPointerException.
        /// </summary>
        public HashSet(
                Collection c) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add((object)c, typeof(java.util.Collection))) {
                JObject = (long)(System.IntPtr)HashSetFld_1.CallObject(this, cmj_jmargs);
            }
        }
        /// <summary>
        /// Presizes the Java table. Java rejects a negative capacity, or a load factor that is
        /// zero, negative or NaN, with IllegalArgumentException. With capacity 16 and load factor
        /// 0.75, the table grows once more than 12 elements are stored.
        /// </summary>
        public HashSet(
                int initialCapacity, 
                float loadFactor) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(initialCapacity).
                        Add(loadFactor)) {
                JObject = (long)(System.IntPtr)HashSetFld_2.CallObject(this, cmj_jmargs);
            }
        }
        /// <summary>
        /// Presizes with the default load factor; Java rejects a negative capacity.
        /// </summary>
        public HashSet(
                int initialCapacity) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs= new Codemesh.JuggerNET.JavaMethodArguments(jargs).
                        Add(initialCapacity)) {
                JObject = (long)(System.IntPtr)HashSetFld_3.CallObject(this, cmj_jmargs);
            }
        }
        /// <summary>
        /// Returns a proxy over a new Java iterator. Java gives no ordering guarantee, and changing
        /// the set other than through that iterator typically makes the iterator throw
        /// ConcurrentModificationException on its next step.
        /// </summary>
        public override Iterator iterator() {
            Iterator re = ((Iterator)(iteratorFld_4.CallObject(this, typeof(java.util.Iterator), false)));
            return re;
        }
        /// <summary>
        /// The count is read from the Java set on every call; the proxy caches nothing.
        /// </summary>
        public override int size() {
            int re = sizeFld_5.CallInt(this);
            return re;
        }
        /// <summary>
        /// Java makes a shallow copy, so the new set shares the same element objects; the result
        /// comes back typed as object.
        /// </summary>
        public object clone() {
            object re = cloneFld_11.CallObject(this, typeof(object), false);
            return re;
        }
    }
}
