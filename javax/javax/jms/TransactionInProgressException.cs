/*
 * Makes a .NET proxy for a Java exception type. The static constructor registers the Java class
 * once and looks up its two constructors by JNI signature. Each public string constructor first
 * builds the base with a null handle, then marshals its strings, runs the matching Java
 * constructor, and stores the returned object reference in JObject.
 */
namespace javax.jms {
	using System;
	using java.lang;
	
	
	///<summary>
	///<p>This exception must be thrown when an operation cannot be completed
	///because a transaction is in progress.</p>
	/// </summary>
	[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(CodegenVersion="3.3.13.2612",
		JavaName="javax.jms.TransactionInProgressException",
		IsLeafType=true)]
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	[System.Runtime.InteropServices.GuidAttribute("d844302c-4e4b-4734-9a52-ff2784a96fba")]
	public class TransactionInProgressException : JMSException {
		/// <summary>
		/// Class handle shared by both constructor lookups; it is set before either lookup uses it.
		/// </summary>
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		/// <summary>
		/// Bound to the Java constructor taking two strings (reason, error code).
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod TransactionInProgressExceptionFld_0;
		/// <summary>
		/// Bound to the Java constructor taking one string (reason).
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod TransactionInProgressExceptionFld_1;
		
		/// <summary>
		/// Initializes static members of the <see cref="TransactionInProgressException"/> class.
		/// </summary>
		static TransactionInProgressException() {
			// Registration must run first, since both JavaMethod lookups below are made against
			// this class handle.
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/TransactionInProgressException", typeof(javax.jms.TransactionInProgressException));
			TransactionInProgressExceptionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TransactionInProgressException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
			TransactionInProgressExceptionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TransactionInProgressException), "<init>", "(Ljava/lang/String;)V", false, false);
		}
		
		/// <summary>
		/// Wraps an existing Java object reference instead of creating a new Java object.
		/// </summary>
		public TransactionInProgressException(Codemesh.JuggerNET.JNIHandle jobj) : 
				base(jobj) {
		}
		
		///<summary>
		///<p>Constructs a TransactionInProgressException with the specified
		///reason and error code.</p> 
		/// </summary>
		/// <param name="string reason">
		/// a description of the exception 
		/// </param>
		/// <param name="string errorCode">
		/// a string specifying the vendor-specific error code
		/// </param>
		public TransactionInProgressException(string reason, string errorCode) : 
				base(Codemesh.JuggerNET.JNIHandle.NULL) {
			// Array length must equal the parameter count in the signature, and the Add calls fill
			// it in signature order: reason, then errorCode.
			Codemesh.JuggerNET.jvalue[] _cmj_args = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments _cmj_coersion = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args).Add((object) reason).Add((object) errorCode)) {
				// The using block releases the marshalled arguments only after the Java
				// constructor has returned its reference.
				base.JObject = (long)(System.IntPtr)TransactionInProgressExceptionFld_0.CallObject(this, _cmj_coersion);
			}
		}
		
		///<summary>
		///<p>Constructs a TransactionInProgressException with the specified
		///reason and whose error code defaults to null.</p> 
		/// </summary>
		/// <param name="string reason">
		/// a description of the exception 
		/// </param>
		public TransactionInProgressException(string reason) : 
				base(Codemesh.JuggerNET.JNIHandle.NULL) {
			// One slot, matching the single string parameter of the one-argument signature.
			Codemesh.JuggerNET.jvalue[] _cmj_args = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments _cmj_coersion = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args).Add((object) reason)) {
				base.JObject = (long)(System.IntPtr)TransactionInProgressExceptionFld_1.CallObject(this, _cmj_coersion);
			}
		}
	}
}
