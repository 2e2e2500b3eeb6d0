/*
 * Mirrors Java's unchecked exception for an invalid argument, so .NET code can create one in the
 * JVM or wrap one handed back from it. The static constructor registers the Java class and one
 * descriptor per Java constructor overload before any instance is made. Each creating constructor
 * starts the base with a null handle, calls the matching Java constructor and stores the returned
 * handle as JObject. The handle-taking constructor instead adopts an object that already exists in
 * the JVM.
 */
using System;
using Codemesh.JuggerNET;

namespace java.lang {

/// <summary>
/// IsLeafType is false here, unlike Double, and the class is not sealed, so other proxies can
/// derive from it.
/// </summary>
[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=false, // Optimized reference type
	CodegenVersion="3.3.13.2612", JavaName="java.lang.IllegalArgumentException")]
[global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
[global::System.Runtime.InteropServices.GuidAttribute("606026cf-4e4b-4734-9a52-ff2784a96fba")]
public class IllegalArgumentException : RuntimeException
{
	static JavaClass _cmj_theClass;

	static JavaMethod IllegalArgumentExceptionFld_0; // IllegalArgumentException()
	static JavaMethod IllegalArgumentExceptionFld_1; // IllegalArgumentException(String)
	static JavaMethod IllegalArgumentExceptionFld_2; // IllegalArgumentException(String,Throwable)
	static JavaMethod IllegalArgumentExceptionFld_3; // IllegalArgumentException(Throwable)

	// Invoked on first static use - register class info via metadata:
	static IllegalArgumentException() {
		// Must run before the descriptors below, since each one takes this class as its owner.
		_cmj_theClass = JavaClass.RegisterClass("java/lang/IllegalArgumentException", typeof(IllegalArgumentException));
		// The four descriptors differ only in JNI signature, which is how the bridge picks the
		// Java overload.
		IllegalArgumentExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(IllegalArgumentException), "<init>", "()V", false, false);
		IllegalArgumentExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(IllegalArgumentException), "<init>", "(Ljava/lang/String;)V", false, false);
		IllegalArgumentExceptionFld_2 = new JavaMethod(_cmj_theClass, typeof(IllegalArgumentException), "<init>", "(Ljava/lang/String;Ljava/lang/Throwable;)V", false, false);
		IllegalArgumentExceptionFld_3 = new JavaMethod(_cmj_theClass, typeof(IllegalArgumentException), "<init>", "(Ljava/lang/Throwable;)V", false, false);
	}

	// Constructor for incoming objects:
	public IllegalArgumentException(JNIHandle jobj) : base(jobj) {}

	// Constructor:
	public IllegalArgumentException() : 
			base(JNIHandle.NULL) {
		// The no-argument overload passes only the target, with no argument array.
		base.JObject = (long)(global::System.IntPtr)IllegalArgumentExceptionFld_0.CallObject(this);
	}

	// Constructor:
	public IllegalArgumentException(string s) : 
			base(JNIHandle.NULL) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)s)) {
			base.JObject = (long)(global::System.IntPtr)IllegalArgumentExceptionFld_1.CallObject(this, _ja);
		}
	}

	// Constructor:
	public IllegalArgumentException(string message, Throwable cause) : 
			base(JNIHandle.NULL) {
		// Message goes first and cause second, matching the (String, Throwable) order in the
		// descriptor; swapping the Add calls would not match it.
		jvalue[] _cmj_java_args = new jvalue[2];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)message)
				.Add((object)cause)) {
			base.JObject = (long)(global::System.IntPtr)IllegalArgumentExceptionFld_2.CallObject(this, _ja);
		}
	}

	// Constructor:
	public IllegalArgumentException(Throwable cause) : 
			base(JNIHandle.NULL) {
		jvalue[] _cmj_java_args = new jvalue[1];
		using(JavaMethodArguments _ja = new JavaMethodArguments(_cmj_java_args)
				.Add((object)cause)) {
			// Java derives this exception's message from the cause's string form when the cause is
			// not null.
			base.JObject = (long)(global::System.IntPtr)IllegalArgumentExceptionFld_3.CallObject(this, _ja);
		}
	}

}

}
