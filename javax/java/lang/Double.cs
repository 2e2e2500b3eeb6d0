/*
 * Mirrors the Java boxed double class for .NET callers by forwarding every member to the running
 * JVM. The static constructor runs on first use and registers the Java class. It then builds one
 * method or field descriptor per Java member, keyed by name and JNI type descriptor, and every
 * wrapper below depends on those descriptors being set. Instance members act on the Java object
 * whose handle sits in the inherited JObject, while static members pass null as the target.
 * Arguments are packed into a jvalue array in Java parameter order, and the JavaMethodArguments
 * wrapper is disposed once the call returns.
 */
using System;
using Codemesh.JuggerNET;

namespace java.lang {

[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true,
	CodegenVersion="3.3.13.2612", JavaName="java.lang.Double")]
[global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
[global::System.Runtime.InteropServices.GuidAttribute("820a6c78-4e4b-4734-9a52-ff2784a96fba")]
public sealed class Double : Number, Comparable
{
	/// <summary>
	/// The registered Java class, which every descriptor below takes as its owner.
	/// </summary>
	static JavaClass _cmj_theClass;

	/// <summary>
	/// Each descriptor pairs a .NET return type with a Java name and JNI signature, and the
	/// signature is what selects among same-named Java overloads such as the two constructors or
	/// the two compareTo methods.
	/// </summary>
	static JavaMethod DoubleFld_0; // Double(double)
	static JavaMethod DoubleFld_1; // Double(String)
	static JavaMethod ToStringFld_2; // String ToString(double)
	static JavaMethod toHexStringFld_3; // String toHexString(double)
	static JavaMethod valueOfFld_4; // Double valueOf(String)
	static JavaMethod valueOfFld_5; // Double valueOf(double)
	static JavaMethod parseDoubleFld_6; // double parseDouble(String)
	static JavaMethod isNaNFld_7; // boolean isNaN(double)
	static JavaMethod isInfiniteFld_8; // boolean isInfinite(double)
	static JavaMethod isNaNFld_9; // boolean isNaN()
	static JavaMethod isInfiniteFld_10; // boolean isInfinite()
	static JavaMethod byteValueFld_11; // byte byteValue()
	static JavaMethod shortValueFld_12; // short shortValue()
	static JavaMethod intValueFld_13; // int intValue()
	static JavaMethod longValueFld_14; // long longValue()
	static JavaMethod floatValueFld_15; // float floatValue()
	static JavaMethod doubleValueFld_16; // double doubleValue()
	static JavaMethod doubleToLongBitsFld_17; // long doubleToLongBits(double)
	static JavaMethod doubleToRawLongBitsFld_18; // long doubleToRawLongBits(double)
	static JavaMethod longBitsToDoubleFld_19; // double longBitsToDouble(long)
	static JavaMethod compareToFld_20; // int compareTo(Double)
	static JavaMethod compareFld_21; // int compare(double,double)
	static JavaMethod compareToFld_22; // int compareTo(Object)

	/// <summary>
	/// Descriptors for the Java class's static constants, read through the properties below.
	/// </summary>
	static JavaField _cmj_POSITIVE_INFINITY;
	static JavaField _cmj_NEGATIVE_INFINITY;
	static JavaField _cmj_NaN;
	static JavaField _cmj_MAX_VALUE;
	static JavaField _cmj_MIN_VALUE;
	static JavaField _cmj_SIZE;
	static JavaField _cmj_TYPE;

	// Invoked on first static use - register class info via metadata:
	static Double() {
		// Registration comes first because every later descriptor is built against this class.
		_cmj_theClass = JavaClass.RegisterClass("java/lang/Double", typeof(Double));
		// In the JNI descriptor "(D)V", D is the double parameter and V the void return, and
		// constructors are looked up under the name <init>. The first flag is true for the static
		// Java methods in this list and false for instance methods and constructors.
		DoubleFld_0 = new JavaMethod(_cmj_theClass, typeof(Double), "<init>", "(D)V", false, false);
		DoubleFld_1 = new JavaMethod(_cmj_theClass, typeof(Double), "<init>", "(Ljava/lang/String;)V", false, false);
		// A static Java method, hence the true flag; the .NET return type string tells the bridge
		// to convert the Java string result.
		ToStringFld_2 = new JavaMethod(_cmj_theClass, typeof(string), "toString", "(D)Ljava/lang/String;", true, false);
		toHexStringFld_3 = new JavaMethod(_cmj_theClass, typeof(string), "toHexString", "(D)Ljava/lang/String;", true, false);
		valueOfFld_4 = new JavaMethod(_cmj_theClass, typeof(Double), "valueOf", "(Ljava/lang/String;)Ljava/lang/Double;", true, false);
		valueOfFld_5 = new JavaMethod(_cmj_theClass, typeof(Double), "valueOf", "(D)Ljava/lang/Double;", true, false);
		parseDoubleFld_6 = new JavaMethod(_cmj_theClass, typeof(double), "parseDouble", "(Ljava/lang/String;)D", true, false);
		isNaNFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "isNaN", "(D)Z", true, false);
		isInfiniteFld_8 = new JavaMethod(_cmj_theClass, typeof(bool), "isInfinite", "(D)Z", true, false);
		isNaNFld_9 = new JavaMethod(_cmj_theClass, typeof(bool), "isNaN", "()Z", false, false);
		isInfiniteFld_10 = new JavaMethod(_cmj_theClass, typeof(bool), "isInfinite", "()Z", false, false);
		byteValueFld_11 = new JavaMethod(_cmj_theClass, typeof(byte), "byteValue", "()B", false, false);
		shortValueFld_12 = new JavaMethod(_cmj_theClass, typeof(short), "shortValue", "()S", false, false);
		intValueFld_13 = new JavaMethod(_cmj_theClass, typeof(Int32), "intValue", "()I", false, false);
		longValueFld_14 = new JavaMethod(_cmj_theClass, typeof(Int64), "longValue", "()J", false, false);
		floatValueFld_15 = new JavaMethod(_cmj_theClass, typeof(Single), "floatValue", "()F", false, false);
		doubleValueFld_16 = new JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
		doubleToLongBitsFld_17 = new JavaMethod(_cmj_theClass, typeof(Int64), "doubleToLongBits", "(D)J", true, false);
		doubleToRawLongBitsFld_18 = new JavaMethod(_cmj_theClass, typeof(Int64), "doubleToRawLongBits", "(D)J", true, false);
		longBitsToDoubleFld_19 = new JavaMethod(_cmj_theClass, typeof(double), "longBitsToDouble", "(J)D", true, false);
		compareToFld_20 = new JavaMethod(_cmj_theClass, typeof(Int32), "compareTo", "(Ljava/lang/Double;)I", false, false);
		compareFld_21 = new JavaMethod(_cmj_theClass, typeof(Int32), "compare", "(DD)I", true, false);
		compareToFld_22 = new JavaMethod(_cmj_theClass, typeof(Int32), "compareTo", "(Ljava/lang/Object;)I", false, false);
		// Both trailing flags are true for every field here, each of which is a static Java
		// constant.
		_cmj_POSITIVE_INFINITY = new JavaField(_cmj_theClass, typeof(double), "POSITIVE_INFINITY", "D", true, true);
		_cmj_NEGATIVE_INFINITY = new JavaField(_cmj_theClass, typeof(double), "NEGATIVE_INFINITY", "D", true, true);
		_cmj_NaN = new JavaField(_cmj_theClass, typeof(double), "NaN", "D", true, true);
		_cmj_MAX_VALUE = new JavaField(_cmj_theClass, typeof(double), "MAX_VALUE", "D", true, true);
		_cmj_MIN_VALUE = new JavaField(_cmj_theClass, typeof(double), "MIN_VALUE", "D", true, true);
		_cmj_SIZE = new JavaField(_cmj_theClass, typeof(Int32), "SIZE", "I", true, true);
		// TYPE is typed as the Class proxy, so it comes back as an object reference rather than a
		// primitive.
		_cmj_TYPE = new JavaField(_cmj_theClass, typeof(global::java.lang.Class), "TYPE", "Ljava/lang/Class;", true, true);
	}

	// Constructor for incoming objects:
	public Double(JNIHandle jobj) : base(jobj) {}

	// Constructor:
	public Double(double value) : 
			base(JNIHandle.NULL) {
		// The base starts with a null handle because the Java object does not exist until the
		// constructor call below returns it.
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(value)) {
			// The returned pointer is narrowed through IntPtr to the long that the base class
			// keeps as JObject.
			base.JObject = (long)(global::System.IntPtr)DoubleFld_0.CallObject(this, _ja);
		}
	}

	// Constructor:
	public Double(string s) : 
			base(JNIHandle.NULL) {
		// The cast to object passes the string as a reference argument, matching the
		// (Ljava/lang/String;)V descriptor.
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)s)) {
			base.JObject = (long)(global::System.IntPtr)DoubleFld_1.CallObject(this, _ja);
		}
	}

	/// <summary>
	/// Each read fetches the field from the JVM through its descriptor; this class caches nothing.
	/// </summary>
	public static double POSITIVE_INFINITY {
		get {
			double _cmj_return_value = _cmj_POSITIVE_INFINITY.staticdoubleValue;
			return _cmj_return_value;
		}
	}

	public static double NEGATIVE_INFINITY {
		get {
			double _cmj_return_value = _cmj_NEGATIVE_INFINITY.staticdoubleValue;
			return _cmj_return_value;
		}
	}

	public static double NaN {
		get {
			double _cmj_return_value = _cmj_NaN.staticdoubleValue;
			return _cmj_return_value;
		}
	}

	public static double MAX_VALUE {
		get {
			double _cmj_return_value = _cmj_MAX_VALUE.staticdoubleValue;
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Java's MIN_VALUE is the smallest positive double, about 4.9e-324, not the most negative
	/// value as with .NET double.MinValue.
	/// </summary>
	public static double MIN_VALUE {
		get {
			double _cmj_return_value = _cmj_MIN_VALUE.staticdoubleValue;
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Width of a double in bits, 64 in Java.
	/// </summary>
	public static Int32 SIZE {
		get {
			Int32 _cmj_return_value = _cmj_SIZE.staticintValue;
			return _cmj_return_value;
		}
	}

	public static Class TYPE {
		get {
			Class _cmj_return_value = (Class)_cmj_TYPE.staticobjectValue;
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// A static call, so the target is null. Java formats 1.0 as "1.0", whereas .NET prints "1".
	/// </summary>
	public static string ToString(double d) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(d)) {
			string _cmj_return_value = ToStringFld_2.CallString(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Java's hexadecimal form, for example 1.0 becomes "0x1.0p0".
	/// </summary>
	public static string toHexString(double d) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(d)) {
			string _cmj_return_value = toHexStringFld_3.CallString(null, _ja);
			return _cmj_return_value;
		}
	}

	public static Double valueOf(string s) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)s)) {
			// On the leaf path the raw handle is wrapped here: a zero pointer, meaning a Java
			// null, becomes a .NET null, and any other value becomes a new Double proxy. Otherwise
			// the bridge builds a proxy of the requested type itself.
			if(valueOfFld_4.IsLeafType) {
				global::System.IntPtr _cmj_return_value = (global::System.IntPtr)valueOfFld_4.CallObject(null, _ja);
				return _cmj_return_value == global::System.IntPtr.Zero ? null
						: new Double(new JNIHandle((global::System.Int64)_cmj_return_value));
			} else
				return (Double)valueOfFld_4.CallObject(null, typeof(Double), false, _ja);
		}
	}

	public static Double valueOf(double d) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(d)) {
			// Same two paths as valueOf(string), so a zero handle here also maps to null.
			if(valueOfFld_5.IsLeafType) {
				global::System.IntPtr _cmj_return_value = (global::System.IntPtr)valueOfFld_5.CallObject(null, _ja);
				return _cmj_return_value == global::System.IntPtr.Zero ? null
						: new Double(new JNIHandle((global::System.Int64)_cmj_return_value));
			} else
				return (Double)valueOfFld_5.CallObject(null, typeof(Double), false, _ja);
		}
	}

	/// <summary>
	/// Returns the primitive through CallDouble without creating a proxy; Java accepts forms such
	/// as "1e3", giving 1000.0.
	/// </summary>
	public static double parseDouble(string s) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)s)) {
			double _cmj_return_value = parseDoubleFld_6.CallDouble(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Tests a passed value, as opposed to isNaN() below, which tests the wrapped Java object.
	/// </summary>
	public static bool isNaN(double v) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(v)) {
			bool _cmj_return_value = isNaNFld_7.CallBool(null, _ja);
			return _cmj_return_value;
		}
	}

	public static bool isInfinite(double v) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(v)) {
			bool _cmj_return_value = isInfiniteFld_8.CallBool(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// No argument array is built; the call carries only the target, this.
	/// </summary>
	public bool isNaN() {
		bool _cmj_return_value = isNaNFld_9.CallBool(this);
		return _cmj_return_value;
	}

	public bool isInfinite() {
		bool _cmj_return_value = isInfiniteFld_10.CallBool(this);
		return _cmj_return_value;
	}


	/// <summary>
	/// Java narrows by truncating toward zero, so 3.9 gives 3 and -3.9 gives -3, while NaN gives 0.
	/// </summary>
	public override Int32 intValue() {
		Int32 _cmj_return_value = intValueFld_13.CallInt(this);
		return _cmj_return_value;
	}

	public override Int64 longValue() {
		Int64 _cmj_return_value = longValueFld_14.CallLong(this);
		return _cmj_return_value;
	}

	public override Single floatValue() {
		Single _cmj_return_value = floatValueFld_15.CallFloat(this);
		return _cmj_return_value;
	}

	public override double doubleValue() {
		double _cmj_return_value = doubleValueFld_16.CallDouble(this);
		return _cmj_return_value;
	}

	/// <summary>
	/// Java folds every NaN into one canonical bit pattern here; 1.0 gives 0x3FF0000000000000,
	/// which is 4607182418800017408.
	/// </summary>
	public static Int64 doubleToLongBits(double value) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(value)) {
			Int64 _cmj_return_value = doubleToLongBitsFld_17.CallLong(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Unlike doubleToLongBits, this keeps the exact bits of each NaN.
	/// </summary>
	public static Int64 doubleToRawLongBits(double value) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(value)) {
			Int64 _cmj_return_value = doubleToRawLongBitsFld_18.CallLong(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Inverse of the two bit conversions: 0x3FF0000000000000 gives back 1.0.
	/// </summary>
	public static double longBitsToDouble(Int64 bits) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(bits)) {
			double _cmj_return_value = longBitsToDoubleFld_19.CallDouble(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Java orders NaN above every value, including positive infinity, and -0.0 below 0.0, so
	/// results can differ from the &lt; and &gt; operators.
	/// </summary>
	public Int32 compareTo(Double anotherDouble) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)anotherDouble)) {
			Int32 _cmj_return_value = compareToFld_20.CallInt(this, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Uses the same ordering as compareTo, so compare(0.0, -0.0) is positive even though the two
	/// values are equal under ==.
	/// </summary>
	public static Int32 compare(double d1, double d2) {
		jvalue[] _cmj_java_args = new jvalue[2];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(d1)
				.Add(d2)) {
			Int32 _cmj_return_value = compareFld_21.CallInt(null, _ja);
			return _cmj_return_value;
		}
	}

	/// <summary>
	/// Fulfils the Comparable contract with an untyped argument; Java casts it to Double, so a
	/// non-Double argument fails on the Java side.
	/// </summary>
	public Int32 compareTo(object arg1) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add(arg1)) {
			Int32 _cmj_return_value = compareToFld_22.CallInt(this, _ja);
			return _cmj_return_value;
		}
	}

}

}
