/*
 * Gives .NET code a proxy for the JMS exception raised when a client tries to write to a message
 * that is read-only. The static constructor registers the Java class and binds handles to its two
 * constructors. Each .NET constructor starts with a null handle, runs the matching Java
 * constructor and stores the new reference in JObject. The JNIHandle constructor instead wraps an
 * exception that already exists in the JVM.
 */
namespace javax.jms{
	using System;
	using System.Runtime.InteropServices;
	using Codemesh.JuggerNET;
	
    [GuidAttribute("d12e0d3b-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyType(IsLeafType=true,JavaName="javax.jms.MessageNotWriteableException",CodegenVersion="3.3.13.2612")]
	public class MessageNotWriteableException : JMSException{
		
		// --- java method "<init>" ---
		
		private static JavaMethod MessageNotWriteableExceptionFld_0;
		
		// --- java method "<init>" ---
		
		private static JavaMethod MessageNotWriteableExceptionFld_1;
		
		private static JavaClass _cmj_theClass;
		
		static MessageNotWriteableException(){
			_cmj_theClass = JavaClass.RegisterClass("javax/jms/MessageNotWriteableException",
					typeof(MessageNotWriteableException));
			// The descriptor takes two Strings: the reason text, then a provider-specific error
			// code.
			MessageNotWriteableExceptionFld_0 = new JavaMethod(_cmj_theClass, 
					typeof(MessageNotWriteableException), "<init>",
					"(Ljava/lang/String;Ljava/lang/String;)V", false, false);
			MessageNotWriteableExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(MessageNotWriteableException), "<init>",
					"(Ljava/lang/String;)V", false, false);
		}
		
		public MessageNotWriteableException(JNIHandle jobj) : 
				base(jobj) {
		}
		
		/// <summary>
		/// The Add order must match MessageNotWriteableExceptionFld_0's descriptor: reason first,
		/// then errorCode.
		/// </summary>
		public MessageNotWriteableException(string reason, string errorCode) :
				base(JNIHandle.NULL) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[2];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(reason).Add(errorCode)) {
				// perform the call
				base.JObject = (long) (IntPtr) MessageNotWriteableExceptionFld_0.CallObject(this, javamArgs);
			}
		}
		
		public MessageNotWriteableException(string reason) : 
				base(JNIHandle.NULL) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(reason)) {
				// perform the call
				base.JObject = (long) (IntPtr) MessageNotWriteableExceptionFld_1.CallObject(this, javamArgs);
			}
		}
	}
}
