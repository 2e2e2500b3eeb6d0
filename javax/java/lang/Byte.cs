/*
 * Proxies Java's boxed byte: a .NET object holds a handle to a Java Byte, and every constructor,
 * static helper, field read and value conversion is a call across the bridge into the Java class.
 * The static constructor binds the Java class first, then the constructors, static and instance
 * methods, and static fields, each by name and JNI signature. Every member later uses one of those
 * handles. Inside this class the name Byte means the proxy itself, while the keyword byte is the
 * .NET value type used for raw values.
 */
namespace java.lang
{
	using System;	
	using System.Runtime.InteropServices;
	using Codemesh.JuggerNET;

	
/// <summary>
/// <para>The Byte class is the standard wrapper for byte values.</para>
/// 
/// @see     java.lang.Number
/// @see     java.lang.Integer
/// </summary>


[ClassInterface(ClassInterfaceType.AutoDual)]
[Guid("7C109A07-4E4B-4734-9A52-FF2784A96FBA")]
[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.Byte")]
public sealed class Byte : Number, Comparable
{
	/// <summary>
	/// Handle to the Java class; every method and field handle below is bound against it.
	/// </summary>
	private static JavaClass _cmj_theClass;
	private static JavaMethod ByteFld_0 = null;
	private static JavaMethod ByteFld_1 = null;
	private static JavaMethod ToStringFld_2 = null;
	private static JavaMethod valueOfFld_3 = null;
	private static JavaMethod parseByteFld_4 = null;
	private static JavaMethod parseByteFld_5 = null;
	private static JavaMethod valueOfFld_6 = null;
	private static JavaMethod valueOfFld_7 = null;
	private static JavaMethod decodeFld_8 = null;
	private static JavaMethod byteValueFld_9 = null;
	private static JavaMethod shortValueFld_10 = null;
	private static JavaMethod intValueFld_11 = null;
	private static JavaMethod longValueFld_12 = null;
	private static JavaMethod floatValueFld_13 = null;
	private static JavaMethod doubleValueFld_14 = null;
	private static JavaMethod compareToFld_15 = null;
	private static JavaMethod compareToFld_16 = null;
	private static JavaField _cmj_MIN_VALUE;
	private static JavaField _cmj_MAX_VALUE;
	private static JavaField _cmj_TYPE;
	private static JavaField _cmj_SIZE;
	
	static Byte() 
	{
		_cmj_theClass = JavaClass.RegisterClass("java/lang/Byte", typeof(Byte));
		// The two constructor handles target Java <init>, taking either a primitive byte (B) or a
		// String.
		ByteFld_0 = new JavaMethod(_cmj_theClass, typeof(Byte), "<init>", "(B)V", false, false);
		ByteFld_1 = new JavaMethod(_cmj_theClass, typeof(Byte), "<init>", "(Ljava/lang/String;)V", false, false);
		// The fourth argument is true for exactly the methods that are static in Java (toString,
		// valueOf, parseByte, decode), and those are later called with a null target. Instance
		// methods such as intValue pass false and are called on this.
		ToStringFld_2 = new JavaMethod(_cmj_theClass, typeof(string), "toString", "(B)Ljava/lang/String;", true, false);
		valueOfFld_3 = new JavaMethod(_cmj_theClass, typeof(Byte), "valueOf", "(B)Ljava/lang/Byte;", true, false);
		parseByteFld_4 = new JavaMethod(_cmj_theClass, typeof(byte), "parseByte", "(Ljava/lang/String;)B", true, false);
		parseByteFld_5 = new JavaMethod(_cmj_theClass, typeof(byte), "parseByte", "(Ljava/lang/String;I)B", true, false);
		valueOfFld_6 = new JavaMethod(_cmj_theClass, typeof(Byte), "valueOf", "(Ljava/lang/String;I)Ljava/lang/Byte;", true, false);
		valueOfFld_7 = new JavaMethod(_cmj_theClass, typeof(Byte), "valueOf", "(Ljava/lang/String;)Ljava/lang/Byte;", true, false);
		decodeFld_8 = new JavaMethod(_cmj_theClass, typeof(Byte), "decode", "(Ljava/lang/String;)Ljava/lang/Byte;", true, false);
		byteValueFld_9 = new JavaMethod(_cmj_theClass, typeof(byte), "byteValue", "()B", false, false);
		shortValueFld_10 = new JavaMethod(_cmj_theClass, typeof(short), "shortValue", "()S", false, false);
		intValueFld_11 = new JavaMethod(_cmj_theClass, typeof(int), "intValue", "()I", false, false);
		longValueFld_12 = new JavaMethod(_cmj_theClass, typeof(long), "longValue", "()J", false, false);
		floatValueFld_13 = new JavaMethod(_cmj_theClass, typeof(float), "floatValue", "()F", false, false);
		doubleValueFld_14 = new JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
		compareToFld_15 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Byte;)I", false, false);
		compareToFld_16 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
		// Static fields are bound once here, but the properties below read their values across the
		// bridge on every access.
		_cmj_MIN_VALUE = new JavaField(_cmj_theClass, typeof(byte), "MIN_VALUE", "B", true, true);
		_cmj_MAX_VALUE = new JavaField(_cmj_theClass, typeof(byte), "MAX_VALUE", "B", true, true);
		_cmj_TYPE = new JavaField(_cmj_theClass, typeof(Class), "TYPE", "Ljava/lang/Class;", true, true);
		_cmj_SIZE = new JavaField(_cmj_theClass, typeof(int), "SIZE", "I", true, true);
	}

	
	// ***** default constructors ***** 

	public Byte(JNIHandle jobj) : base(jobj)
	{
	}

	
	// ************ Java Constructors *********** 

	public Byte(byte value) : base(JNIHandle.NULL)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(value)) {
			// The base constructor ran with a null handle, so the Java object exists only after
			// <init> returns; its handle is then stored as this proxy's JObject.
			JObject = (long)(IntPtr) ByteFld_0.CallObject(this, jargs);
		}
	}

	
	public Byte(string s) : base(JNIHandle.NULL)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(s)) {
			// Java's Byte(String) throws NumberFormatException for text it cannot parse, so no
			// Java object is created in that case.
			JObject = (long)(IntPtr) ByteFld_1.CallObject(this, jargs);
		}
	}

	
	// ************ Java Fields *********** 

	// the min value byte can have 
	public static byte MIN_VALUE
	{
		get
		{
			byte JReturnVal = _cmj_MIN_VALUE.staticbyteValue;
			return JReturnVal;
		}
	}

	
	// the max value byte can have 
	public static byte MAX_VALUE
	{
		get
		{
			byte JReturnVal = _cmj_MAX_VALUE.staticbyteValue;
			return JReturnVal;
		}
	}

	
	// the class for the type byte 
	public static Class TYPE
	{
		get
		{
			// The field holds a Java Class object; the cast through object turns the bridge's
			// value into the Class proxy type.
			Class JReturnVal = (Class)(object) _cmj_TYPE.staticobjectValue;
			return JReturnVal;
		}
	}

	
	// the number of bits this type can hold 
	public static int SIZE
	{
		get
		{
			int JReturnVal = _cmj_SIZE.staticintValue;
			return JReturnVal;
		}
	}

	
	// ************ Java Public Methods *********** 

	// Alias for toString(val). 
	public static string ToString(byte b)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(b)) {
			// Passes null as the target because toString(byte) is static in Java; the result comes
			// back as a .NET string.
			return ToStringFld_2.CallString(null, jargs);
		}
	}

	
	// Return a new Byte object for the value b. 
	public static Byte valueOf(byte b)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(b)) {
			// Leaf types take the raw-handle path. A zero handle means Java returned null, so 0
			// becomes null and any other value is wrapped in a new Byte. Non-leaf types let the
			// bridge build the typed proxy instead.
			if (valueOfFld_3.IsLeafType) {
				long jobj = (long)(IntPtr) valueOfFld_3.CallObject(null, jargs);
				return (jobj == 0) ? null : new Byte(new JNIHandle(jobj));
			}
			else {
				return (Byte) valueOfFld_3.CallObject(null, typeof(Byte), false, jargs);
			}
		}
	}

	
	// Parse the string argument as a byte. 
	public static byte parseByte(string s)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(s)) {
			// Java's parseByte throws NumberFormatException for text that is malformed or outside
			// the Java byte range, for example "abc" or "128".
			return parseByteFld_4.CallByte(null, jargs);
		}
	}

	
	public static byte parseByte(string s, int radix)
	{
		jvalue[] args = new jvalue[2];
		// Arguments go in Java's order, text then radix; for example "7f" with radix 16 parses to
		// 127 in Java.
		using (var jargs = new JavaMethodArguments(args).Add(s).Add(radix)) {
			return parseByteFld_5.CallByte(null, jargs);
		}
	}

	
	public static Byte valueOf(string s, int radix)
	{
		jvalue[] args = new jvalue[2];
		using (var jargs = new JavaMethodArguments(args).Add(s).Add(radix)) {
			// Same null check as valueOf(byte): a zero handle returned from the static call
			// becomes null rather than a proxy.
			if (valueOfFld_6.IsLeafType) {
				long jobj = (long)(IntPtr) valueOfFld_6.CallObject(null, jargs);
				return (jobj == 0) ? null : new Byte(new JNIHandle(jobj));
			}
			else {
				return (Byte) valueOfFld_6.CallObject(null, typeof(Byte), false, jargs);
			}
		}
	}

	
	public static Byte valueOf(string s)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(s)) {
			if (valueOfFld_7.IsLeafType) {
				long jobj = (long)(IntPtr) valueOfFld_7.CallObject(null, jargs);
				return (jobj == 0) ? null : new Byte(new JNIHandle(jobj));
			}
			else {
				return (Byte) valueOfFld_7.CallObject(null, typeof(Byte), false, jargs);
			}
		}
	}

	
	public static Byte decode(string nm)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(nm)) {
			// Java's decode accepts an optional sign and prefixed forms, so "0x1F" and "#1F" both
			// give 31. The result then follows the same null-or-wrap path as valueOf.
			if (decodeFld_8.IsLeafType) {
				long jobj = (long)(IntPtr) decodeFld_8.CallObject(null, jargs);
				return (jobj == 0) ? null : new Byte(new JNIHandle(jobj));
			}
			else {
				return (Byte) decodeFld_8.CallObject(null, typeof(Byte), false, jargs);
			}
		}
	}

	public override int intValue()
	{
		// Calls Java intValue on this proxy's Java object, widening its byte value to an int.
		return intValueFld_11.CallInt(this);
	}


	// Get the value of this Byte object as a long 
	public override long longValue()
	{
		return longValueFld_12.CallLong(this);
	}


	// Get the value of this Byte object as a float 
	public override float floatValue()
	{
		return floatValueFld_13.CallFloat(this);
	}


	// Get the value of this Byte object as a double 
	public override double doubleValue()
	{
		return doubleValueFld_14.CallDouble(this);
	}


	// Compare two Byte objects numerically 
	public int compareTo(Byte anotherByte)
	{
		jvalue[] args = new jvalue[1];
		// The argument is passed as a Java object reference; Java returns a negative, zero or
		// positive int for less, equal or greater.
		using (var jargs = new JavaMethodArguments(args).Add(anotherByte)) {
			return compareToFld_15.CallInt(this, jargs);
		}
	}


	public int compareTo(object arg1)
	{
		jvalue[] args = new jvalue[1];
		// Binds to the Object-typed compareTo, where Java casts the argument to Byte, so a
		// non-Byte argument throws ClassCastException on the Java side.
		using (var jargs = new JavaMethodArguments(args).Add(arg1)) {
			return compareToFld_16.CallInt(this, jargs);
		}
	}
}
}
