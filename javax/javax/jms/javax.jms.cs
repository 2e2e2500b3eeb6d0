/*
 * Wraps the JMS TransactionRolledBackException so .NET code can either wrap an existing Java
 * exception by its handle or create a new one. The static constructor registers the Java class and
 * binds its two constructors. Each .NET constructor starts from a null handle, runs the matching
 * Java constructor and stores the handle it returns.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET; 

namespace javax.jms
{
// package javax.jms
	[JuggerNETProxyTypeAttribute(IsLeafType = true,
				     CodegenVersion = "3.3.13.2612",
				     JavaName = "javax.jms.TransactionRolledBackException")]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("ac63ae61-4e4b-4734-9a52-ff2784a96fba")]
	public class TransactionRolledBackException : JMSException {
		
		static TransactionRolledBackException() {
			_cmj_theClass = JavaClass.RegisterClass("javax/jms/TransactionRolledBackException",
								typeof(TransactionRolledBackException));
			// "(Ljava/lang/String;Ljava/lang/String;)V" is the JNI signature of the two-string
			// constructor, which takes the reason and then the error code.
			TransactionRolledBackExceptionFld_0 = new JavaMethod(_cmj_theClass,
									     typeof (TransactionRolledBackException),
									     "<init>",
									     "(Ljava/lang/String;Ljava/lang/String;)V",
									     false, false);
			TransactionRolledBackExceptionFld_1 = new JavaMethod(_cmj_theClass,
									     typeof (TransactionRolledBackException),
									     "<init>",
									     "(Ljava/lang/String;)V",
									     false, false);
		 }
		
		
		// Constructors
		//
		public TransactionRolledBackException (JNIHandle jobj) : base (jobj) {}
		public TransactionRolledBackException (System.String reason, System.String errorCode) : base (JNIHandle.NULL)
		
		{
			jvalue[] args = new jvalue [2];
			// Arguments are added in Java parameter order, reason then errorCode; swapping them
			// would swap the two texts inside the Java exception.
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)reason).Add ((object)errorCode))
				JObject = (long)(IntPtr)(TransactionRolledBackExceptionFld_0.CallObject((JavaProxy)this, jargs));
		}
		public TransactionRolledBackException (System.String reason) : base (JNIHandle.NULL)
		
		{
			jvalue[] args = new jvalue [1];
			// The single-argument Java constructor sets only the reason, so the exception carries
			// no error code.
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)reason))
				JObject = (long)(IntPtr)(TransactionRolledBackExceptionFld_1.CallObject((JavaProxy)this, jargs));
		}
				
		
		// Static construction support
		//
		static JavaClass _cmj_theClass;
		static JavaMethod TransactionRolledBackExceptionFld_0;
		static JavaMethod TransactionRolledBackExceptionFld_1;
	}
}
