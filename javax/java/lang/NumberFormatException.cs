/*
 * Proxies Java's NumberFormatException, a subtype of IllegalArgumentException, so .NET code can
 * either wrap an existing Java exception handle or create a new Java exception. The static
 * constructor binds the Java class and its two constructors, one with no arguments and one taking
 * a message. Each .NET constructor then creates the Java object through one of them and keeps the
 * returned handle.
 */
namespace java.lang
{
	using System;	
	using System.Runtime.InteropServices;
	using Codemesh.JuggerNET;

	
/// <summary>
/// <para>Thrown to indicate that the application has attempted to convert a string to one of the numeric 
/// types, but that the string does not have the appropriate format.</para>
/// 
/// @see     java.lang.Integer#parseInt(String)
/// </summary>


[ClassInterface(ClassInterfaceType.AutoDual)]
[Guid("46DEF4FA-4E4B-4734-9A52-FF2784A96FBA")]
[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.NumberFormatException")]
public class NumberFormatException : IllegalArgumentException
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod NumberFormatExceptionFld_0 = null;
	private static JavaMethod NumberFormatExceptionFld_1 = null;
	
	static NumberFormatException() 
	{
		// Both constructor handles are built against this class handle, so it has to be registered
		// before them.
		_cmj_theClass = JavaClass.RegisterClass("java/lang/NumberFormatException", typeof(NumberFormatException));
		NumberFormatExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(NumberFormatException), "<init>", "()V", false, false);
		NumberFormatExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(NumberFormatException), "<init>", "(Ljava/lang/String;)V", false, false);
	}

	
	// ***** default constructors ***** 

	public NumberFormatException(JNIHandle jobj) : base(jobj)
	{
	}

	
	// ************ Java Constructors *********** 

	public NumberFormatException() : base(JNIHandle.NULL)
	{
		// The base constructor ran with a null handle; the Java object and its handle exist only
		// after the no-argument <init> returns.
		JObject = (long)(IntPtr) NumberFormatExceptionFld_0.CallObject(this);
	}

	
	public NumberFormatException(string s) : base(JNIHandle.NULL)
	{
		jvalue[] args = new jvalue[1];
		using (var jargs = new JavaMethodArguments(args).Add(s)) {
			// The string becomes the Java exception's detail message, and the one-slot array
			// matches the single String parameter of the Java constructor.
			JObject = (long)(IntPtr) NumberFormatExceptionFld_1.CallObject(this, jargs);
		}
	}
}
}
