/*
 * Holds static bindings to members of the Java Long class, and every public member of this proxy
 * goes through them. The static constructor registers the class once and binds each constructor,
 * method and constant by its JVM name and descriptor. Each wrapper packs its arguments into a
 * jvalue array in Java parameter order and invokes the matching binding. Static members pass a
 * null target and instance members pass this. Object-returning statics turn a zero reference into
 * null and otherwise wrap the raw reference through the handle constructor. Constants are re-read
 * from the JVM on every access.
 */
namespace java.lang {
    
    
    /// <summary>
    /// The COM attributes expose the class to COM clients through a dual interface derived from the
    /// class, under a fixed GUID. The JuggerNET attribute ties the proxy to the Java class name and
    /// marks it as a leaf type.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion = "3.3.13.2612", JavaName = "java.lang.Long")]
    [System.Runtime.InteropServices.GuidAttribute("7c156407-4e4b-4734-9a52-ff2784a96fba")]
    public sealed class Long : java.lang.Number, java.lang.Comparable {
        
        /// <summary>
        /// Handle of the registered Java class. Every method and field binding is created against
        /// it, so the static constructor must assign it before any binding.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        
        /// <summary>
        /// Binding for the Java constructor taking a primitive long. &lt;init&gt; is the JVM's
        /// constructor name, and (J)V means one long argument and no return value.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod LongFld_0;
        
        /// <summary>
        /// Constructor binding for the String overload, with descriptor (Ljava/lang/String;)V.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod LongFld_1;
        
        /// <summary>
        /// Two bindings share the Java name toString and differ only by descriptor. This one takes
        /// a long and an int radix (JI), and ToStringFld_6 takes only the long (J).
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod ToStringFld_2;
        
        private static Codemesh.JuggerNET.JavaMethod toHexStringFld_3;
        
        private static Codemesh.JuggerNET.JavaMethod toOctalStringFld_4;
        
        private static Codemesh.JuggerNET.JavaMethod toBinaryStringFld_5;
        
        private static Codemesh.JuggerNET.JavaMethod ToStringFld_6;
        
        /// <summary>
        /// The parseLong overloads are told apart by descriptor: this one takes a string and a
        /// radix, and the next takes only the string.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod parseLongFld_7;
        
        private static Codemesh.JuggerNET.JavaMethod parseLongFld_8;
        
        /// <summary>
        /// Three valueOf bindings: string plus radix, string alone, and primitive long. Each
        /// returns a Java Long reference, which the wrappers below must convert.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod valueOfFld_9;
        
        private static Codemesh.JuggerNET.JavaMethod valueOfFld_10;
        
        private static Codemesh.JuggerNET.JavaMethod valueOfFld_11;
        
        private static Codemesh.JuggerNET.JavaMethod decodeFld_12;
        
        private static Codemesh.JuggerNET.JavaMethod byteValueFld_13;
        
        private static Codemesh.JuggerNET.JavaMethod shortValueFld_14;
        
        private static Codemesh.JuggerNET.JavaMethod intValueFld_15;
        
        private static Codemesh.JuggerNET.JavaMethod longValueFld_16;
        
        private static Codemesh.JuggerNET.JavaMethod floatValueFld_17;
        
        private static Codemesh.JuggerNET.JavaMethod doubleValueFld_18;
        
        /// <summary>
        /// Three getLong bindings that differ by their second parameter: none, a primitive long
        /// default (J), or a Long object default (Ljava/lang/Long;).
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod getLongFld_19;
        
        private static Codemesh.JuggerNET.JavaMethod getLongFld_20;
        
        private static Codemesh.JuggerNET.JavaMethod getLongFld_21;
        
        /// <summary>
        /// compareTo is bound twice. Here the parameter type is Ljava/lang/Long;, and
        /// compareToFld_33 binds the Ljava/lang/Object; form behind the Comparable overload.
        /// </summary>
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
        /// Bindings to Java static constants. Unlike the method bindings, they are created with
        /// both flags true.
        /// </summary>
        private static Codemesh.JuggerNET.JavaField _cmj_MIN_VALUE;
        
        private static Codemesh.JuggerNET.JavaField _cmj_MAX_VALUE;
        
        private static Codemesh.JuggerNET.JavaField _cmj_TYPE;
        
        private static Codemesh.JuggerNET.JavaField _cmj_SIZE;
        
        /// <summary>
        /// C# runs this once, before the first use of the type, so every binding exists before any
        /// wrapper runs. Each binding records the .NET result type, the Java name and the
        /// descriptor. The first flag is true on exactly the members that are later invoked with a
        /// null target, and false on the constructors and instance methods.
        /// </summary>
        static Long() {
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/Long", typeof(Long));
            LongFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "<init>", "(J)V", false, false);
            LongFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "<init>", "(Ljava/lang/String;)V", false, false);
            ToStringFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toString", "(JI)Ljava/lang/String;", true, false);
            toHexStringFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toHexString", "(J)Ljava/lang/String;", true, false);
            toOctalStringFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toOctalString", "(J)Ljava/lang/String;", true, false);
            toBinaryStringFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toBinaryString", "(J)Ljava/lang/String;", true, false);
            ToStringFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toString", "(J)Ljava/lang/String;", true, false);
            parseLongFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "parseLong", "(Ljava/lang/String;I)J", true, false);
            parseLongFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "parseLong", "(Ljava/lang/String;)J", true, false);
            valueOfFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "valueOf", "(Ljava/lang/String;I)Ljava/lang/Long;", true, false);
            valueOfFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "valueOf", "(Ljava/lang/String;)Ljava/lang/Long;", true, false);
            valueOfFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "valueOf", "(J)Ljava/lang/Long;", true, false);
            decodeFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "decode", "(Ljava/lang/String;)Ljava/lang/Long;", true, false);
            byteValueFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(byte), "byteValue", "()B", false, false);
            shortValueFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(short), "shortValue", "()S", false, false);
            intValueFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "intValue", "()I", false, false);
            longValueFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "longValue", "()J", false, false);
            floatValueFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "floatValue", "()F", false, false);
            doubleValueFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
            getLongFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "getLong", "(Ljava/lang/String;)Ljava/lang/Long;", true, false);
            getLongFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "getLong", "(Ljava/lang/String;J)Ljava/lang/Long;", true, false);
            getLongFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Long), "getLong", "(Ljava/lang/String;Ljava/lang/Long;)Ljava/lang/Long;", true, false);
            compareToFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Long;)I", false, false);
            highestOneBitFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "highestOneBit", "(J)J", true, false);
            lowestOneBitFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "lowestOneBit", "(J)J", true, false);
            numberOfLeadingZerosFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "numberOfLeadingZeros", "(J)I", true, false);
            numberOfTrailingZerosFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "numberOfTrailingZeros", "(J)I", true, false);
            bitCountFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "bitCount", "(J)I", true, false);
            rotateLeftFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "rotateLeft", "(JI)J", true, false);
            rotateRightFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "rotateRight", "(JI)J", true, false);
            reverseFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "reverse", "(J)J", true, false);
            signumFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "signum", "(J)I", true, false);
            reverseBytesFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "reverseBytes", "(J)J", true, false);
            compareToFld_33 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
            _cmj_MIN_VALUE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(long), "MIN_VALUE", "J", true, true);
            _cmj_MAX_VALUE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(long), "MAX_VALUE", "J", true, true);
            _cmj_TYPE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(java.lang.Class), "TYPE", "Ljava/lang/Class;", true, true);
            _cmj_SIZE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "SIZE", "I", true, true);
        }
        
        /// <summary>
        /// Wraps an existing Java reference without calling any Java constructor. The factory
        /// methods below use it to turn a raw reference into a proxy.
        /// </summary>
        public Long(Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj) {
        }
        
        /// <summary>
        /// The base starts with a null handle because the Java object doesn't exist yet. The
        /// constructor call creates it, and its reference is then stored. For example, new Long(42)
        /// yields a proxy over a Java Long holding 42.
        /// </summary>
        public Long(long value) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            // The array is sized to exactly one slot, one per Java parameter. The argument wrapper
            // fills it through chained Add calls in declaration order.
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments LongFld_0_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(value)) {
                // The constructor call's result is unboxed as an IntPtr and widened to long before
                // it becomes the proxy's JObject handle.
                base.JObject = ((long)(System.IntPtr)(LongFld_0.CallObject(this, LongFld_0_args)));
            }
        }
        
        /// <summary>
        /// Java parses the text as signed decimal, so "-17" gives -17. Text that Java can't parse
        /// makes the Java constructor throw instead of producing an object.
        /// </summary>
        public Long(string s) : 
                base(Codemesh.JuggerNET.JNIHandle.NULL) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            // Casting the string to object selects the Add overload for reference arguments,
            // matching the L... slot in the descriptor.
            using (Codemesh.JuggerNET.JavaMethodArguments LongFld_1_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(s)))) {
                base.JObject = ((long)(System.IntPtr)(LongFld_1.CallObject(this, LongFld_1_args)));
            }
        }
        
        /// <summary>
        /// Read from the Java static field on every access, with no caching. It equals
        /// -9223372036854775808, the same as long.MinValue.
        /// </summary>
        public static long MIN_VALUE {
            get {
                long __value = _cmj_MIN_VALUE.staticlongValue;
                return __value;
            }
        }
        
        /// <summary>
        /// Read on every access. It equals 9223372036854775807, the same as long.MaxValue.
        /// </summary>
        public static long MAX_VALUE {
            get {
                long __value = _cmj_MAX_VALUE.staticlongValue;
                return __value;
            }
        }
        
        /// <summary>
        /// The Java Class object for the primitive long type. The raw field value goes through
        /// object before the cast to the Class proxy.
        /// </summary>
        public static java.lang.Class TYPE {
            get {
                java.lang.Class __value = ((java.lang.Class)((object)(_cmj_TYPE.staticobjectValue)));
                return __value;
            }
        }
        
        /// <summary>
        /// Width of a long in bits, which is 64.
        /// </summary>
        public static int SIZE {
            get {
                int __value = _cmj_SIZE.staticintValue;
                return __value;
            }
        }
        
        /// <summary>
        /// Signed formatting in the given radix: ToString(255, 16) gives "ff" and ToString(-255,
        /// 16) gives "-ff". Java falls back to radix 10 when the radix is outside 2 to 36.
        /// </summary>
        public static string ToString(long i, int radix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments toString_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i).Add(radix)) {
                // Static Java methods take no receiver, so the target passed is a null proxy.
                return ToStringFld_2.CallString(((Codemesh.JuggerNET.JavaProxy)(null)), toString_args);
            }
        }
        
        /// <summary>
        /// The value is treated as unsigned, so no minus sign ever appears: 255 gives "ff" and -1
        /// gives sixteen f digits. There are no leading zeros.
        /// </summary>
        public static string toHexString(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments toHexString_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return toHexStringFld_3.CallString(((Codemesh.JuggerNET.JavaProxy)(null)), toHexString_args);
            }
        }
        
        /// <summary>
        /// Unsigned octal: 8 gives "10" and -1 gives "1777777777777777777777" (22 digits).
        /// </summary>
        public static string toOctalString(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments toOctalString_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return toOctalStringFld_4.CallString(((Codemesh.JuggerNET.JavaProxy)(null)), toOctalString_args);
            }
        }
        
        /// <summary>
        /// Unsigned binary without leading zeros: 5 gives "101", 0 gives "0" and -1 gives
        /// sixty-four 1 digits.
        /// </summary>
        public static string toBinaryString(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments toBinaryString_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return toBinaryStringFld_5.CallString(((Codemesh.JuggerNET.JavaProxy)(null)), toBinaryString_args);
            }
        }
        
        /// <summary>
        /// Signed decimal: -42 gives "-42".
        /// </summary>
        public static string ToString(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments toString_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return ToStringFld_6.CallString(((Codemesh.JuggerNET.JavaProxy)(null)), toString_args);
            }
        }
        
        /// <summary>
        /// Parses signed text in the given radix: parseLong("ff", 16) is 255 and parseLong("-101",
        /// 2) is -5. Java accepts no "0x" prefix, and a value beyond the long range is rejected
        /// rather than wrapped around.
        /// </summary>
        public static long parseLong(string s, int radix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments parseLong_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(s))).Add(radix)) {
                return parseLongFld_7.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), parseLong_args);
            }
        }
        
        /// <summary>
        /// Decimal only; a leading plus is allowed, so "+7" gives 7.
        /// </summary>
        public static long parseLong(string s) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments parseLong_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(s)))) {
                return parseLongFld_8.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), parseLong_args);
            }
        }
        
        /// <summary>
        /// Parses like parseLong but returns a Java Long. When the binding reports a leaf type, the
        /// raw reference is fetched and wrapped here. Otherwise the typed CallObject overload
        /// builds the proxy from the requested .NET type.
        /// </summary>
        public static java.lang.Long valueOf(string s, int radix) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments valueOf_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(s))).Add(radix)) {
                if (valueOfFld_9.IsLeafType) {
                    long valueOf_result = ((long)(System.IntPtr)(valueOfFld_9.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), valueOf_args)));
                    // A zero reference is Java null. Returning null here keeps the proxy from
                    // wrapping an empty handle.
                    if ((valueOf_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(valueOf_result));
                }
                // This path is taken only when the binding is not a leaf type.
                return ((java.lang.Long)(valueOfFld_9.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, valueOf_args)));
            }
        }
        
        /// <summary>
        /// Decimal form of valueOf, following the same leaf and null path: "123" gives a Long
        /// holding 123.
        /// </summary>
        public static java.lang.Long valueOf(string s) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments valueOf_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(s)))) {
                if (valueOfFld_10.IsLeafType) {
                    long valueOf_result = ((long)(System.IntPtr)(valueOfFld_10.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), valueOf_args)));
                    if ((valueOf_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(valueOf_result));
                }
                return ((java.lang.Long)(valueOfFld_10.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, valueOf_args)));
            }
        }
        
        /// <summary>
        /// Boxes a primitive into a Java Long. Java may hand back a cached instance for small
        /// values, so the same Java object can sit behind two proxies.
        /// </summary>
        public static java.lang.Long valueOf(long l) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments valueOf_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(l)) {
                if (valueOfFld_11.IsLeafType) {
                    long valueOf_result = ((long)(System.IntPtr)(valueOfFld_11.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), valueOf_args)));
                    if ((valueOf_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(valueOf_result));
                }
                return ((java.lang.Long)(valueOfFld_11.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, valueOf_args)));
            }
        }
        
        /// <summary>
        /// Accepts Java's prefixed forms: "0x1F" and "#1F" give 31, "010" is octal and gives 8, and
        /// "-0x10" gives -16. A plain "10" stays decimal 10.
        /// </summary>
        public static java.lang.Long decode(string nm) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments decode_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(nm)))) {
                if (decodeFld_12.IsLeafType) {
                    long decode_result = ((long)(System.IntPtr)(decodeFld_12.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), decode_args)));
                    if ((decode_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(decode_result));
                }
                return ((java.lang.Long)(decodeFld_12.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, decode_args)));
            }
        }
        
        /// <summary>
        /// Keeps only the low 32 bits: 4294967301 (2^32 + 5) gives 5, and 2147483648 gives
        /// -2147483648.
        /// </summary>
        public override int intValue() {
            // Instance calls pass this as the target, so Java runs the method on the object behind
            // this proxy's handle.
            int __return_value = intValueFld_15.CallInt(this);
            return __return_value;
        }
        
        /// <summary>
        /// Returns the wrapped value exactly; no conversion takes place.
        /// </summary>
        public override long longValue() {
            long __return_value = longValueFld_16.CallLong(this);
            return __return_value;
        }
        
        /// <summary>
        /// Rounds to the nearest float, which holds 24 significant bits: 16777217 comes back as
        /// 16777216.
        /// </summary>
        public override float floatValue() {
            float __return_value = floatValueFld_17.CallFloat(this);
            return __return_value;
        }
        
        /// <summary>
        /// Rounds to the nearest double, which holds 53 significant bits: 9007199254740993 comes
        /// back as 9007199254740992.
        /// </summary>
        public override double doubleValue() {
            double __return_value = doubleValueFld_18.CallDouble(this);
            return __return_value;
        }
        
        /// <summary>
        /// Reads the Java system property named nm and parses it the way decode does. If the
        /// property is missing or unparsable, Java returns null, which surfaces here through the
        /// zero-reference check.
        /// </summary>
        public static java.lang.Long getLong(string nm) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments getLong_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(nm)))) {
                if (getLongFld_19.IsLeafType) {
                    long getLong_result = ((long)(System.IntPtr)(getLongFld_19.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), getLong_args)));
                    if ((getLong_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(getLong_result));
                }
                return ((java.lang.Long)(getLongFld_19.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, getLong_args)));
            }
        }
        
        /// <summary>
        /// Java substitutes the primitive default when the property is missing or unparsable, so
        /// getLong("unset.name", 5) gives a Long holding 5.
        /// </summary>
        public static java.lang.Long getLong(string nm, long val) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments getLong_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(nm))).Add(val)) {
                if (getLongFld_20.IsLeafType) {
                    long getLong_result = ((long)(System.IntPtr)(getLongFld_20.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), getLong_args)));
                    if ((getLong_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(getLong_result));
                }
                return ((java.lang.Long)(getLongFld_20.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, getLong_args)));
            }
        }
        
        /// <summary>
        /// Like the primitive-default form, but the default is itself a Long. Passing null as val
        /// gives null back when the property is missing.
        /// </summary>
        public static java.lang.Long getLong(string nm, java.lang.Long val) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments getLong_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(nm))).Add(((object)(val)))) {
                if (getLongFld_21.IsLeafType) {
                    long getLong_result = ((long)(System.IntPtr)(getLongFld_21.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), getLong_args)));
                    if ((getLong_result == 0)) {
                        return null;
                    }
                    return new java.lang.Long(new Codemesh.JuggerNET.JNIHandle(getLong_result));
                }
                return ((java.lang.Long)(getLongFld_21.CallObject(((Codemesh.JuggerNET.JavaProxy)(null)), typeof(java.lang.Long), false, getLong_args)));
            }
        }
        
        /// <summary>
        /// Java compares numerically and returns -1, 0 or 1: a Long holding 3 compared with one
        /// holding 7 gives -1. A null argument makes the Java call throw.
        /// </summary>
        public int compareTo(java.lang.Long anotherLong) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments compareTo_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(((object)(anotherLong)))) {
                int __return_value = compareToFld_22.CallInt(this, compareTo_args);
                return __return_value;
            }
        }
        
        /// <summary>
        /// Keeps only the highest set bit: 10 gives 8 and 0 gives 0. Any negative value gives
        /// MIN_VALUE, because the sign bit is the highest bit.
        /// </summary>
        public static long highestOneBit(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments highestOneBit_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return highestOneBitFld_23.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), highestOneBit_args);
            }
        }
        
        /// <summary>
        /// Keeps only the lowest set bit: 12 gives 4 and 0 gives 0.
        /// </summary>
        public static long lowestOneBit(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments lowestOneBit_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return lowestOneBitFld_24.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), lowestOneBit_args);
            }
        }
        
        /// <summary>
        /// Counts zero bits above the highest one bit: 1 gives 63, 0 gives 64, and any negative
        /// value gives 0.
        /// </summary>
        public static int numberOfLeadingZeros(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments numberOfLeadingZeros_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return numberOfLeadingZerosFld_25.CallInt(((Codemesh.JuggerNET.JavaProxy)(null)), numberOfLeadingZeros_args);
            }
        }
        
        /// <summary>
        /// Counts zero bits below the lowest one bit: 8 gives 3 and 0 gives 64.
        /// </summary>
        public static int numberOfTrailingZeros(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments numberOfTrailingZeros_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return numberOfTrailingZerosFld_26.CallInt(((Codemesh.JuggerNET.JavaProxy)(null)), numberOfTrailingZeros_args);
            }
        }
        
        /// <summary>
        /// Counts the one bits in the two's-complement form: 7 gives 3 and -1 gives 64.
        /// </summary>
        public static int bitCount(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments bitCount_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return bitCountFld_27.CallInt(((Codemesh.JuggerNET.JavaProxy)(null)), bitCount_args);
            }
        }
        
        /// <summary>
        /// Java uses only the low six bits of distance, so the distance acts modulo 64:
        /// rotateLeft(1, 65) is 2. A negative distance rotates the other way, so rotateLeft(1, -1)
        /// is MIN_VALUE.
        /// </summary>
        public static long rotateLeft(long i, int distance) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments rotateLeft_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i).Add(distance)) {
                return rotateLeftFld_28.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), rotateLeft_args);
            }
        }
        
        /// <summary>
        /// Bits leaving the low end re-enter at the top: rotateRight(1, 1) is MIN_VALUE and
        /// rotateRight(2, 1) is 1. The distance is taken modulo 64, as in rotateLeft.
        /// </summary>
        public static long rotateRight(long i, int distance) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments rotateRight_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i).Add(distance)) {
                return rotateRightFld_29.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), rotateRight_args);
            }
        }
        
        /// <summary>
        /// Mirrors all 64 bits: reverse(1) is MIN_VALUE and reverse(MIN_VALUE) is 1.
        /// </summary>
        public static long reverse(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments reverse_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return reverseFld_30.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), reverse_args);
            }
        }
        
        /// <summary>
        /// Returns -1 for negative values, 0 for zero and 1 for positive values: -5 gives -1 and 9
        /// gives 1.
        /// </summary>
        public static int signum(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments signum_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return signumFld_31.CallInt(((Codemesh.JuggerNET.JavaProxy)(null)), signum_args);
            }
        }
        
        /// <summary>
        /// Swaps byte order: 0xFF becomes 0xFF00000000000000, which is negative as a signed long.
        /// </summary>
        public static long reverseBytes(long i) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments reverseBytes_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(i)) {
                return reverseBytesFld_32.CallLong(((Codemesh.JuggerNET.JavaProxy)(null)), reverseBytes_args);
            }
        }
        
        /// <summary>
        /// The Comparable overload, bound to compareTo(Object). The Java side casts its argument to
        /// Long, so an argument that doesn't reach Java as a Long makes the Java call fail.
        /// </summary>
        public int compareTo(object arg1) {
            Codemesh.JuggerNET.jvalue[] jargs = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments compareTo_args = new Codemesh.JuggerNET.JavaMethodArguments(jargs).Add(arg1)) {
                int __return_value = compareToFld_33.CallInt(this, compareTo_args);
                return __return_value;
            }
        }
    }
}
