/*
 * Lets .NET code create and use java.lang.Short objects inside a running Java virtual machine by
 * forwarding every call across JNI. The static constructor registers the Java class once and
 * builds one JavaMethod or JavaField handle per member, keyed by name and JNI type descriptor. All
 * constructors, properties and methods below share those static handles. Each call packs its
 * arguments into a jvalue array wrapped by JavaMethodArguments, then invokes the matching handle
 * with this as the target, or null for static members. Object results come back as Short proxies.
 */
namespace java.lang{
	using System;
	using System.Runtime.InteropServices;
	using Codemesh.JuggerNET;
	
    [GuidAttribute("6d4ac99f-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyType(IsLeafType=true,JavaName="java.lang.Short",CodegenVersion="3.3.13.2612")]
	public sealed class Short : Number, Comparable{
		
		// --- java method "<init>" --- (short)
		
		private static JavaMethod ShortFld_0;
		
		// --- java method "<init>" --- (String)
		
		private static JavaMethod ShortFld_1;
		
		// --- java method "toString" --- (static short)
		
		private static JavaMethod ToStringFld_2;
		
		// --- java method "parseShort" --- (static String)
		
		private static JavaMethod parseShortFld_3;
		
		// --- java method "parseShort" --- (static String,int)
		
		private static JavaMethod parseShortFld_4;
		
		// --- java method "valueOf" --- (static String,int)
		
		private static JavaMethod valueOfFld_5;
		
		// --- java method "valueOf" --- (static String)
		
		private static JavaMethod valueOfFld_6;
		
		// --- java method "valueOf" --- (static short)
		
		private static JavaMethod valueOfFld_7;
		
		// --- java method "decode" --- (static String)
		
		private static JavaMethod decodeFld_8;
		
		// --- java method "byteValue" --- ()
		
		private static JavaMethod byteValueFld_9;
		
		// --- java method "shortValue" --- ()
		
		private static JavaMethod shortValueFld_10;
		
		// --- java method "intValue" --- ()
		
		private static JavaMethod intValueFld_11;
		
		// --- java method "longValue" --- ()
		
		private static JavaMethod longValueFld_12;
		
		// --- java method "floatValue" --- ()
		
		private static JavaMethod floatValueFld_13;
		
		// --- java method "doubleValue" --- ()
		
		private static JavaMethod doubleValueFld_14;
		
		// --- java method "compareTo" --- (Short)
		
		private static JavaMethod compareToFld_15;
		
		// --- java method "reverseBytes" --- (static short)
		
		private static JavaMethod reverseBytesFld_16;
		
		// --- java method "compareTo" --- (Object)
		
		private static JavaMethod compareToFld_17;
		
		/// <summary>
		/// The registered Java class that every handle below is bound to; it is assigned first in
		/// the static constructor because each handle is built from it.
		/// </summary>
		private static JavaClass _cmj_theClass;
		
		// --- java field "MIN_VALUE" --- (static short)
		
		private static JavaField _cmj_MIN_VALUE;
		
		// --- java field "MAX_VALUE" --- (static short)
		
		private static JavaField _cmj_MAX_VALUE;
		
		// --- java field "TYPE" --- (static Class)
		
		private static JavaField _cmj_TYPE;
		
		// --- java field "SIZE" --- (static int)
		
		private static JavaField _cmj_SIZE;
		
		/// <summary>
		/// Runs once before the type is first used, so every handle exists before any call.
		/// Descriptors use JNI notation: "(Ljava/lang/String;I)S" takes a String and an int and
		/// returns a short, and "&lt;init&gt;" returning V names a constructor. The first flag is
		/// set exactly on the members later invoked with a null target. Moving a handle above the
		/// RegisterClass line would hand it a null class.
		/// </summary>
		static Short(){
			_cmj_theClass = JavaClass.RegisterClass("java/lang/Short", typeof(global::java.lang.Short));
			ShortFld_0 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Short), "<init>",
					"(S)V", false, false);
			ShortFld_1 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Short), "<init>",
					"(Ljava/lang/String;)V", false, false);
			ToStringFld_2 = new JavaMethod(_cmj_theClass, typeof(string), "toString", "(S)Ljava/lang/String;",
					true, false);
			parseShortFld_3 = new JavaMethod(_cmj_theClass, typeof(short), "parseShort", "(Ljava/lang/String;)S",
					true, false);
			parseShortFld_4 = new JavaMethod(_cmj_theClass, typeof(short), "parseShort", "(Ljava/lang/String;I)S",
					true, false);
			valueOfFld_5 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Short), "valueOf",
					"(Ljava/lang/String;I)Ljava/lang/Short;", true, false);
			valueOfFld_6 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Short), "valueOf",
					"(Ljava/lang/String;)Ljava/lang/Short;", true, false);
			valueOfFld_7 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Short), "valueOf", "(S)Ljava/lang/Short;",
					true, false);
			decodeFld_8 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Short), "decode",
					"(Ljava/lang/String;)Ljava/lang/Short;", true, false);
			byteValueFld_9 = new JavaMethod(_cmj_theClass, typeof(byte), "byteValue", "()B", false, false);
			shortValueFld_10 = new JavaMethod(_cmj_theClass, typeof(short), "shortValue", "()S", false, false);
			intValueFld_11 = new JavaMethod(_cmj_theClass, typeof(int), "intValue", "()I", false, false);
			longValueFld_12 = new JavaMethod(_cmj_theClass, typeof(long), "longValue", "()J", false, false);
			floatValueFld_13 = new JavaMethod(_cmj_theClass, typeof(float), "floatValue", "()F", false, false);
			doubleValueFld_14 = new JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
			compareToFld_15 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Short;)I",
					false, false);
			reverseBytesFld_16 = new JavaMethod(_cmj_theClass, typeof(short), "reverseBytes", "(S)S", true, false);
			compareToFld_17 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
			_cmj_MIN_VALUE = new JavaField(_cmj_theClass, typeof(short), "MIN_VALUE", "S", true, true);
			_cmj_MAX_VALUE = new JavaField(_cmj_theClass, typeof(short), "MAX_VALUE", "S", true, true);
			_cmj_TYPE = new JavaField(_cmj_theClass, typeof(global::java.lang.Class), "TYPE", "Ljava/lang/Class;", true,
					true);
			_cmj_SIZE = new JavaField(_cmj_theClass, typeof(int), "SIZE", "I", true, true);
		}
		
		/// <summary>
		/// Wraps a Java Short reference that already exists, such as one returned by valueOf below;
		/// no Java constructor runs.
		/// </summary>
		public Short(JNIHandle jobj) : 
				base(jobj) {
		}
		
		/// <summary>
		/// Starts with a null handle because the Java object does not exist yet. It then runs
		/// Java's Short(short) constructor through ShortFld_0 and stores the returned reference in
		/// JObject. Until that assignment, this proxy refers to no Java object.
		/// </summary>
		public Short(short value) : 
				base(JNIHandle.NULL) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			// The using block disposes the argument wrapper once the call returns, even if the
			// call throws.
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(value)) {
				// perform the call
				base.JObject = (long) (IntPtr) ShortFld_0.CallObject(this, javamArgs);
			}
		}
		
		/// <summary>
		/// Java parses the text in base 10, so "-12" gives a Short holding -12. Non-numeric text,
		/// or a value outside -32768..32767, makes the Java constructor throw.
		/// </summary>
		public Short(string s) : 
				base(JNIHandle.NULL) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s)) {
				// perform the call
				base.JObject = (long) (IntPtr) ShortFld_1.CallObject(this, javamArgs);
			}
		}
		
		/// <summary>
		/// Read from the JVM on every access rather than cached; Java defines it as -32768.
		/// </summary>
		public static short MIN_VALUE {
			get {
				short result = _cmj_MIN_VALUE.staticshortValue;
				return (short) result;
			}
		}
		
		/// <summary>
		/// Java defines it as 32767, so parseShort("32767") succeeds and parseShort("32768") fails
		/// in Java.
		/// </summary>
		public static short MAX_VALUE {
			get {
				short result = _cmj_MAX_VALUE.staticshortValue;
				return (short) result;
			}
		}
		
		/// <summary>
		/// The Java Class object for the primitive short type, not for the Short wrapper class.
		/// </summary>
		public static global::java.lang.Class TYPE {
			get {
				global::java.lang.Class result = (global::java.lang.Class) _cmj_TYPE.staticobjectValue;
				return (global::java.lang.Class) result;
			}
		}
		
		/// <summary>
		/// The number of bits in a short, which Java defines as 16.
		/// </summary>
		public static int SIZE {
			get {
				int result = _cmj_SIZE.staticintValue;
				return (int) result;
			}
		}
		
		/// <summary>
		/// A static overload taking a short, so it sits beside the inherited instance ToString()
		/// without overriding it. ToString(-5) yields "-5" from Java's decimal formatting.
		/// </summary>
		public static string ToString(short s) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			string result;
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s)) {
				// perform the static method call
				result = ToStringFld_2.CallString(null, javamArgs);
			}
			return (string) result;
		}
		
		/// <summary>
		/// Parses base-10 text in Java: "123" gives 123. A null, empty or out-of-range string makes
		/// the Java method throw.
		/// </summary>
		public static short parseShort(string s) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			short result;
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s)) {
				// perform the static method call
				result = parseShortFld_3.CallShort(null, javamArgs);
			}
			return (short) result;
		}
		
		/// <summary>
		/// Parses in the given radix: ("ff", 16) gives 255 and ("-101", 2) gives -5. The two jvalue
		/// slots follow the descriptor order, string first.
		/// </summary>
		public static short parseShort(string s, int radix) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[2];
			short result;
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s).Add(radix)) {
				// perform the static method call
				result = parseShortFld_4.CallShort(null, javamArgs);
			}
			return (short) result;
		}
		
		/// <summary>
		/// Returns a Short proxy rather than a primitive. On the leaf-type path, a zero pointer
		/// means Java returned null, which becomes a C# null; any other pointer is wrapped through
		/// the JNIHandle constructor. ("7f", 16) yields 127.
		/// </summary>
		public static global::java.lang.Short valueOf(string s, int radix) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[2];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s).Add(radix)) {
				// if this is a leaf type class we cannot just cast to the correct java type
				if (valueOfFld_5.IsLeafType) {
					// perform the static method call
					IntPtr __intPtr = (IntPtr) valueOfFld_5.CallObject(null, javamArgs);
					return ((__intPtr == IntPtr.Zero) ? null : new global::java.lang.Short(
						new JNIHandle((long) __intPtr)));
				}
				// perform the static method call
				return (global::java.lang.Short) valueOfFld_5.CallObject(null, typeof(global::java.lang.Short), false,
						javamArgs);
			}
		}
		
		/// <summary>
		/// Behaves like the two-argument overload with radix 10.
		/// </summary>
		public static global::java.lang.Short valueOf(string s) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s)) {
				// if this is a leaf type class we cannot just cast to the correct java type
				if (valueOfFld_6.IsLeafType) {
					// perform the static method call
					IntPtr __intPtr = (IntPtr) valueOfFld_6.CallObject(null, javamArgs);
					return ((__intPtr == IntPtr.Zero) ? null : new global::java.lang.Short(
						new JNIHandle((long) __intPtr)));
				}
				// perform the static method call
				return (global::java.lang.Short) valueOfFld_6.CallObject(null, typeof(global::java.lang.Short), false,
						javamArgs);
			}
		}
		
		/// <summary>
		/// Boxes the primitive on the Java side; the same null-pointer mapping as above applies to
		/// the result.
		/// </summary>
		public static global::java.lang.Short valueOf(short s) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(s)) {
				// if this is a leaf type class we cannot just cast to the correct java type
				if (valueOfFld_7.IsLeafType) {
					// perform the static method call
					IntPtr __intPtr = (IntPtr) valueOfFld_7.CallObject(null, javamArgs);
					return ((__intPtr == IntPtr.Zero) ? null : new global::java.lang.Short(
						new JNIHandle((long) __intPtr)));
				}
				// perform the static method call
				return (global::java.lang.Short) valueOfFld_7.CallObject(null, typeof(global::java.lang.Short), false,
						javamArgs);
			}
		}
		
		/// <summary>
		/// Java's decode accepts an optional sign, then 0x, 0X or # for hexadecimal or a leading 0
		/// for octal. "0x10" and "#10" give 16, "010" gives 8, and "-0x10" gives -16.
		/// </summary>
		public static global::java.lang.Short decode(string nm) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(nm)) {
				// if this is a leaf type class we cannot just cast to the correct java type
				if (decodeFld_8.IsLeafType) {
					// perform the static method call
					IntPtr __intPtr = (IntPtr) decodeFld_8.CallObject(null, javamArgs);
					return ((__intPtr == IntPtr.Zero) ? null : new global::java.lang.Short(
						new JNIHandle((long) __intPtr)));
				}
				// perform the static method call
				return (global::java.lang.Short) decodeFld_8.CallObject(null, typeof(global::java.lang.Short), false,
						javamArgs);
			}
		}
		
		/// <summary>
		/// These overrides of Number let Java widen the short: a Short holding -5 returns -5 here,
		/// -5L from longValue and -5.0 from doubleValue.
		/// </summary>
		public override int intValue() {
			// argument wrapper is not required here
			
			// perform the call
			int result = intValueFld_11.CallInt(this);
			return (int) result;
		}
		
		public override long longValue() {
			// argument wrapper is not required here
			
			// perform the call
			long result = longValueFld_12.CallLong(this);
			return (long) result;
		}
		
		public override float floatValue() {
			// argument wrapper is not required here
			
			// perform the call
			float result = floatValueFld_13.CallFloat(this);
			return (float) result;
		}
		
		public override double doubleValue() {
			// argument wrapper is not required here
			
			// perform the call
			double result = doubleValueFld_14.CallDouble(this);
			return (double) result;
		}
		
		/// <summary>
		/// Returns a negative, zero or positive int as this value is less than, equal to or greater
		/// than the argument; 3 compared with 5 is negative. A null argument makes the Java call
		/// throw.
		/// </summary>
		public int compareTo(global::java.lang.Short anotherShort) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			int result;
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(anotherShort)) {
				// perform the call
				result = compareToFld_15.CallInt(this, javamArgs);
			}
			return (int) result;
		}
		
		/// <summary>
		/// Java swaps the two bytes of the value: 0x1234 becomes 0x3412, and 0x00FF (255) becomes
		/// 0xFF00, which is -256 as a short.
		/// </summary>
		public static short reverseBytes(short i) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			short result;
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(i)) {
				// perform the static method call
				result = reverseBytesFld_16.CallShort(null, javamArgs);
			}
			return (short) result;
		}
		
		/// <summary>
		/// Bound to Java's compareTo(Object), which casts its argument to Short on the Java side.
		/// An argument that does not reach Java as a Short therefore fails there.
		/// </summary>
		public int compareTo(object arg1) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			int result;
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(arg1)) {
				// perform the call
				result = compareToFld_17.CallInt(this, javamArgs);
			}
			return (int) result;
		}
	}
}
