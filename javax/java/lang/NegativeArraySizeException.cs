/*
 * Proxies java.lang.NegativeArraySizeException, a Java runtime exception, so .NET code can either
 * wrap an existing Java instance by its handle or create a new one in the JVM through its two Java
 * constructors.
 */
using System;using System.Linq;
using Codemesh.JuggerNET;
using System.Runtime.InteropServices;

namespace java.lang
{
	/// <summary>
	/// Automatically generated proxy class for Java type: java.lang.NegativeArraySizeException.
	/// </summary>
	[Guid("88c11485-4e4b-4734-9a52-ff2784a96fba")]
	[ClassInterface(ClassInterfaceType.AutoDual)]
	[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612", JavaName = "java.lang.NegativeArraySizeException")]	
	public class NegativeArraySizeException :
		global::java.lang.RuntimeException
	{
		static JavaClass    _cmj_theClass = JavaClass.RegisterClass("java/lang/NegativeArraySizeException", typeof(global::java.lang.NegativeArraySizeException));
		/// <summary>
		/// &lt;init&gt; is the JVM name for a constructor; "()V" takes no arguments and returns
		/// void, while the next descriptor takes one String.
		/// </summary>
		static JavaMethod   NegativeArraySizeExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.NegativeArraySizeException), "<init>", "()V", false, false);
		static JavaMethod   NegativeArraySizeExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.NegativeArraySizeException), "<init>", "(Ljava/lang/String;)V", false, false);

		/// <summary>
		/// Construct a proxy from an existing JNI object handle.
		/// </summary>
		/// This constructor is provided as part of the standard JuggerNET top-level proxy implementation pattern.
		/// <param name="jobj">A handle to a JNI object.</param>
		public NegativeArraySizeException(JNIHandle jobj) : base(jobj) {}

		/// <summary>
		/// Starts with a null handle because the Java object does not exist yet, then runs the Java
		/// constructor and stores the new object's handle in JObject.
		/// </summary>
		public NegativeArraySizeException() : base (JNIHandle.NULL)
		{
			this.JObject = (long)(System.IntPtr) NegativeArraySizeExceptionFld_0.CallObject(this);
		}

		public NegativeArraySizeException(System.String s) : base (JNIHandle.NULL)
		{
			jvalue[] cmj_args = new jvalue[1];
			// The one-slot jvalue array holds the string argument, and using disposes the
			// arguments once the constructor call returns or throws.
			using(JavaMethodArguments cmj_myArgs = new JavaMethodArguments(cmj_args).Add((object) s))
				this.JObject = (long)(System.IntPtr) NegativeArraySizeExceptionFld_1.CallObject(this, cmj_myArgs);
		}

	}
}
